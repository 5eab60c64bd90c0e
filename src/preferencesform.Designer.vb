<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class preferencesform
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(preferencesform))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.HiddenFeaturesBox = New System.Windows.Forms.GroupBox()
        Me.EnableDebuggingChk = New System.Windows.Forms.CheckBox()
        Me.EnableValuesGraphChk = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ResetCalcColourCmd = New System.Windows.Forms.Button()
        Me.ResetTreeColourCmd = New System.Windows.Forms.Button()
        Me.FormColourCmd = New System.Windows.Forms.Button()
        Me.TreeMenuColourCmd = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.StoredUnitMeasureCombo = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ResetDirCmd = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BrowseCmd = New System.Windows.Forms.Button()
        Me.DefaultDirTxt = New System.Windows.Forms.TextBox()
        Me.ApplyCmd = New System.Windows.Forms.Button()
        Me.OKCmd = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.CancelBtn = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.HiddenFeaturesBox.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(9, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(292, 50)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Here you can change the default user preferences to match your preferred styles b" & _
    "y selecting the relevant menu options."
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(4, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(328, 324)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.HiddenFeaturesBox)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.ResetCalcColourCmd)
        Me.TabPage1.Controls.Add(Me.ResetTreeColourCmd)
        Me.TabPage1.Controls.Add(Me.FormColourCmd)
        Me.TabPage1.Controls.Add(Me.TreeMenuColourCmd)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.StoredUnitMeasureCombo)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(320, 298)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'HiddenFeaturesBox
        '
        Me.HiddenFeaturesBox.Controls.Add(Me.EnableDebuggingChk)
        Me.HiddenFeaturesBox.Controls.Add(Me.EnableValuesGraphChk)
        Me.HiddenFeaturesBox.Location = New System.Drawing.Point(6, 195)
        Me.HiddenFeaturesBox.Name = "HiddenFeaturesBox"
        Me.HiddenFeaturesBox.Size = New System.Drawing.Size(308, 97)
        Me.HiddenFeaturesBox.TabIndex = 9
        Me.HiddenFeaturesBox.TabStop = False
        Me.HiddenFeaturesBox.Text = "Unstable features - use caution."
        Me.HiddenFeaturesBox.Visible = False
        '
        'EnableDebuggingChk
        '
        Me.EnableDebuggingChk.AutoSize = True
        Me.EnableDebuggingChk.Location = New System.Drawing.Point(18, 53)
        Me.EnableDebuggingChk.Name = "EnableDebuggingChk"
        Me.EnableDebuggingChk.Size = New System.Drawing.Size(144, 17)
        Me.EnableDebuggingChk.TabIndex = 9
        Me.EnableDebuggingChk.Text = "Allow for debugging mode"
        Me.EnableDebuggingChk.UseVisualStyleBackColor = True
        '
        'EnableValuesGraphChk
        '
        Me.EnableValuesGraphChk.AutoSize = True
        Me.EnableValuesGraphChk.Location = New System.Drawing.Point(18, 30)
        Me.EnableValuesGraphChk.Name = "EnableValuesGraphChk"
        Me.EnableValuesGraphChk.Size = New System.Drawing.Size(225, 17)
        Me.EnableValuesGraphChk.TabIndex = 8
        Me.EnableValuesGraphChk.Text = "Enable data values in graph display context"
        Me.EnableValuesGraphChk.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(26, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Menu appearance"
        '
        'ResetCalcColourCmd
        '
        Me.ResetCalcColourCmd.Location = New System.Drawing.Point(149, 165)
        Me.ResetCalcColourCmd.Name = "ResetCalcColourCmd"
        Me.ResetCalcColourCmd.Size = New System.Drawing.Size(43, 24)
        Me.ResetCalcColourCmd.TabIndex = 6
        Me.ResetCalcColourCmd.Text = "reset"
        Me.ResetCalcColourCmd.UseVisualStyleBackColor = True
        '
        'ResetTreeColourCmd
        '
        Me.ResetTreeColourCmd.Location = New System.Drawing.Point(149, 124)
        Me.ResetTreeColourCmd.Name = "ResetTreeColourCmd"
        Me.ResetTreeColourCmd.Size = New System.Drawing.Size(43, 24)
        Me.ResetTreeColourCmd.TabIndex = 5
        Me.ResetTreeColourCmd.Text = "reset"
        Me.ResetTreeColourCmd.UseVisualStyleBackColor = True
        '
        'FormColourCmd
        '
        Me.FormColourCmd.Location = New System.Drawing.Point(30, 166)
        Me.FormColourCmd.Name = "FormColourCmd"
        Me.FormColourCmd.Size = New System.Drawing.Size(109, 23)
        Me.FormColourCmd.TabIndex = 4
        Me.FormColourCmd.Text = "Form colour"
        Me.FormColourCmd.UseVisualStyleBackColor = True
        '
        'TreeMenuColourCmd
        '
        Me.TreeMenuColourCmd.Location = New System.Drawing.Point(29, 123)
        Me.TreeMenuColourCmd.Name = "TreeMenuColourCmd"
        Me.TreeMenuColourCmd.Size = New System.Drawing.Size(110, 27)
        Me.TreeMenuColourCmd.TabIndex = 3
        Me.TreeMenuColourCmd.Text = "Tree menu colour"
        Me.TreeMenuColourCmd.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(26, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Units of measurement"
        '
        'StoredUnitMeasureCombo
        '
        Me.StoredUnitMeasureCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StoredUnitMeasureCombo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.StoredUnitMeasureCombo.FormattingEnabled = True
        Me.StoredUnitMeasureCombo.Location = New System.Drawing.Point(29, 64)
        Me.StoredUnitMeasureCombo.Name = "StoredUnitMeasureCombo"
        Me.StoredUnitMeasureCombo.Size = New System.Drawing.Size(109, 21)
        Me.StoredUnitMeasureCombo.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ResetDirCmd)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.BrowseCmd)
        Me.TabPage2.Controls.Add(Me.DefaultDirTxt)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(320, 298)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Directory"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ResetDirCmd
        '
        Me.ResetDirCmd.Location = New System.Drawing.Point(236, 78)
        Me.ResetDirCmd.Name = "ResetDirCmd"
        Me.ResetDirCmd.Size = New System.Drawing.Size(62, 23)
        Me.ResetDirCmd.TabIndex = 3
        Me.ResetDirCmd.Text = "reset"
        Me.ResetDirCmd.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(301, 31)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Set the initial directory to be shown when loading and saving your HIT files."
        '
        'BrowseCmd
        '
        Me.BrowseCmd.Location = New System.Drawing.Point(16, 78)
        Me.BrowseCmd.Name = "BrowseCmd"
        Me.BrowseCmd.Size = New System.Drawing.Size(61, 23)
        Me.BrowseCmd.TabIndex = 1
        Me.BrowseCmd.Text = "Browse"
        Me.BrowseCmd.UseVisualStyleBackColor = True
        '
        'DefaultDirTxt
        '
        Me.DefaultDirTxt.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.DefaultDirTxt.Location = New System.Drawing.Point(16, 52)
        Me.DefaultDirTxt.Name = "DefaultDirTxt"
        Me.DefaultDirTxt.ReadOnly = True
        Me.DefaultDirTxt.Size = New System.Drawing.Size(282, 20)
        Me.DefaultDirTxt.TabIndex = 0
        '
        'ApplyCmd
        '
        Me.ApplyCmd.Location = New System.Drawing.Point(127, 330)
        Me.ApplyCmd.Name = "ApplyCmd"
        Me.ApplyCmd.Size = New System.Drawing.Size(62, 26)
        Me.ApplyCmd.TabIndex = 3
        Me.ApplyCmd.Text = "Apply"
        Me.ApplyCmd.UseVisualStyleBackColor = True
        '
        'OKCmd
        '
        Me.OKCmd.Location = New System.Drawing.Point(195, 330)
        Me.OKCmd.Name = "OKCmd"
        Me.OKCmd.Size = New System.Drawing.Size(62, 26)
        Me.OKCmd.TabIndex = 4
        Me.OKCmd.Text = "OK"
        Me.OKCmd.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.Location = New System.Drawing.Point(263, 330)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(69, 26)
        Me.CancelBtn.TabIndex = 5
        Me.CancelBtn.Text = "Cancel"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'preferencesform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 359)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.OKCmd)
        Me.Controls.Add(Me.ApplyCmd)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "preferencesform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configure Student Preferences"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.HiddenFeaturesBox.ResumeLayout(False)
        Me.HiddenFeaturesBox.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents StoredUnitMeasureCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ApplyCmd As System.Windows.Forms.Button
    Friend WithEvents OKCmd As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents TreeMenuColourCmd As Button
    Friend WithEvents ResetCalcColourCmd As Button
    Friend WithEvents ResetTreeColourCmd As Button
    Friend WithEvents FormColourCmd As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents BrowseCmd As Button
    Friend WithEvents DefaultDirTxt As TextBox
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents Label4 As Label
    Friend WithEvents ResetDirCmd As Button
    Friend WithEvents CancelBtn As Button
    Friend WithEvents EnableValuesGraphChk As CheckBox
    Friend WithEvents HiddenFeaturesBox As GroupBox
    Friend WithEvents EnableDebuggingChk As CheckBox
End Class
