<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProfileInfo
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
        Me.Theme1 = New My_Wifi_Manager.Theme()
        Me.TxtInfo = New System.Windows.Forms.RichTextBox()
        Me.BtnSave = New My_Wifi_Manager.TButton()
        Me.BtnExit = New My_Wifi_Manager.TButton()
        Me.SuspendLayout()
        '
        'Theme1
        '
        Me.Theme1.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Theme1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Theme1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Theme1.Location = New System.Drawing.Point(0, 0)
        Me.Theme1.Name = "Theme1"
        Me.Theme1.Size = New System.Drawing.Size(435, 429)
        Me.Theme1.TabIndex = 0
        Me.Theme1.Text = ".: Profile details :."
        '
        'TxtInfo
        '
        Me.TxtInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.TxtInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtInfo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.TxtInfo.Location = New System.Drawing.Point(12, 27)
        Me.TxtInfo.Name = "TxtInfo"
        Me.TxtInfo.Size = New System.Drawing.Size(411, 358)
        Me.TxtInfo.TabIndex = 1
        Me.TxtInfo.Text = ""
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.Transparent
        Me.BtnSave.BottomColor = System.Drawing.Color.Brown
        Me.BtnSave.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnSave.Image = Nothing
        Me.BtnSave.ImageAlignment = My_Wifi_Manager.TButton.ImageAlignments.Left
        Me.BtnSave.ImageSize = New System.Drawing.Size(0, 0)
        Me.BtnSave.Location = New System.Drawing.Point(12, 391)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(187, 31)
        Me.BtnSave.TabIndex = 2
        Me.BtnSave.Text = "Save as file"
        Me.BtnSave.TopColor = System.Drawing.Color.DodgerBlue
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.Transparent
        Me.BtnExit.BottomColor = System.Drawing.Color.Brown
        Me.BtnExit.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnExit.Image = Nothing
        Me.BtnExit.ImageAlignment = My_Wifi_Manager.TButton.ImageAlignments.Left
        Me.BtnExit.ImageSize = New System.Drawing.Size(0, 0)
        Me.BtnExit.Location = New System.Drawing.Point(236, 391)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(187, 31)
        Me.BtnExit.TabIndex = 3
        Me.BtnExit.Text = "Exit"
        Me.BtnExit.TopColor = System.Drawing.Color.DodgerBlue
        '
        'ProfileInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 429)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.TxtInfo)
        Me.Controls.Add(Me.Theme1)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ProfileInfo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ProfileInfo"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Theme1 As My_Wifi_Manager.Theme
    Friend WithEvents TxtInfo As System.Windows.Forms.RichTextBox
    Friend WithEvents BtnSave As My_Wifi_Manager.TButton
    Friend WithEvents BtnExit As My_Wifi_Manager.TButton
End Class
