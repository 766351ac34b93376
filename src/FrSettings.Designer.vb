<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrSettings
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
        Me.LabelX1 = New My_Wifi_Manager.LabelX()
        Me.ViewNetwork = New My_Wifi_Manager.OnOff()
        Me.ConnectClick = New My_Wifi_Manager.OnOff()
        Me.Lbl2 = New My_Wifi_Manager.LabelX()
        Me.HidePassword = New My_Wifi_Manager.OnOff()
        Me.LabelX3 = New My_Wifi_Manager.LabelX()
        Me.BtnOk = New My_Wifi_Manager.TButton()
        Me.LabelX4 = New My_Wifi_Manager.LabelX()
        Me.Autoupdate = New My_Wifi_Manager.OnOff()
        Me.BtnExit = New My_Wifi_Manager.TButton()
        Me.SuspendLayout()
        '
        'Theme1
        '
        Me.Theme1.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Theme1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Theme1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Theme1.Location = New System.Drawing.Point(0, 0)
        Me.Theme1.Name = "Theme1"
        Me.Theme1.Size = New System.Drawing.Size(224, 214)
        Me.Theme1.TabIndex = 0
        Me.Theme1.Text = ".: Settings :."
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.LabelX1.ForeColor = System.Drawing.Color.White
        Me.LabelX1.IsLink = False
        Me.LabelX1.Link = Nothing
        Me.LabelX1.Location = New System.Drawing.Point(58, 39)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(129, 18)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "View all network profiles"
        '
        'ViewNetwork
        '
        Me.ViewNetwork.Location = New System.Drawing.Point(12, 39)
        Me.ViewNetwork.Name = "ViewNetwork"
        Me.ViewNetwork.On_Off = True
        Me.ViewNetwork.Size = New System.Drawing.Size(40, 17)
        Me.ViewNetwork.TabIndex = 2
        Me.ViewNetwork.Text = "OnOff1"
        '
        'ConnectClick
        '
        Me.ConnectClick.Location = New System.Drawing.Point(12, 75)
        Me.ConnectClick.Name = "ConnectClick"
        Me.ConnectClick.On_Off = False
        Me.ConnectClick.Size = New System.Drawing.Size(40, 17)
        Me.ConnectClick.TabIndex = 3
        Me.ConnectClick.Text = "OnOff2"
        '
        'Lbl2
        '
        Me.Lbl2.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Lbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.Lbl2.ForeColor = System.Drawing.Color.White
        Me.Lbl2.IsLink = False
        Me.Lbl2.Link = Nothing
        Me.Lbl2.Location = New System.Drawing.Point(58, 75)
        Me.Lbl2.Name = "Lbl2"
        Me.Lbl2.Size = New System.Drawing.Size(135, 18)
        Me.Lbl2.TabIndex = 4
        Me.Lbl2.Text = "Connect with double click"
        '
        'HidePassword
        '
        Me.HidePassword.Location = New System.Drawing.Point(12, 111)
        Me.HidePassword.Name = "HidePassword"
        Me.HidePassword.On_Off = False
        Me.HidePassword.Size = New System.Drawing.Size(40, 17)
        Me.HidePassword.TabIndex = 5
        Me.HidePassword.Text = "OnOff3"
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.LabelX3.ForeColor = System.Drawing.Color.White
        Me.LabelX3.IsLink = False
        Me.LabelX3.Link = Nothing
        Me.LabelX3.Location = New System.Drawing.Point(58, 111)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(149, 18)
        Me.LabelX3.TabIndex = 6
        Me.LabelX3.Text = "Hide passwords in the fields"
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.Color.Transparent
        Me.BtnOk.BottomColor = System.Drawing.Color.Brown
        Me.BtnOk.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnOk.Image = Nothing
        Me.BtnOk.ImageAlignment = My_Wifi_Manager.TButton.ImageAlignments.Left
        Me.BtnOk.ImageSize = New System.Drawing.Size(0, 0)
        Me.BtnOk.Location = New System.Drawing.Point(12, 173)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(86, 29)
        Me.BtnOk.TabIndex = 7
        Me.BtnOk.Text = "Save"
        Me.BtnOk.TopColor = System.Drawing.Color.DodgerBlue
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.LabelX4.ForeColor = System.Drawing.Color.White
        Me.LabelX4.IsLink = False
        Me.LabelX4.Link = Nothing
        Me.LabelX4.Location = New System.Drawing.Point(58, 147)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(117, 18)
        Me.LabelX4.TabIndex = 9
        Me.LabelX4.Text = "Auto check for update"
        '
        'Autoupdate
        '
        Me.Autoupdate.Location = New System.Drawing.Point(12, 147)
        Me.Autoupdate.Name = "Autoupdate"
        Me.Autoupdate.On_Off = True
        Me.Autoupdate.Size = New System.Drawing.Size(40, 17)
        Me.Autoupdate.TabIndex = 8
        Me.Autoupdate.Text = "OnOff4"
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.Color.Transparent
        Me.BtnExit.BottomColor = System.Drawing.Color.Brown
        Me.BtnExit.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnExit.Image = Nothing
        Me.BtnExit.ImageAlignment = My_Wifi_Manager.TButton.ImageAlignments.Left
        Me.BtnExit.ImageSize = New System.Drawing.Size(0, 0)
        Me.BtnExit.Location = New System.Drawing.Point(121, 173)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(86, 29)
        Me.BtnExit.TabIndex = 10
        Me.BtnExit.Text = "Exit"
        Me.BtnExit.TopColor = System.Drawing.Color.DodgerBlue
        '
        'FrSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(224, 214)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.Autoupdate)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.HidePassword)
        Me.Controls.Add(Me.Lbl2)
        Me.Controls.Add(Me.ConnectClick)
        Me.Controls.Add(Me.ViewNetwork)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.Theme1)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrSettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrSettings"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Theme1 As My_Wifi_Manager.Theme
    Friend WithEvents LabelX1 As My_Wifi_Manager.LabelX
    Friend WithEvents ViewNetwork As My_Wifi_Manager.OnOff
    Friend WithEvents ConnectClick As My_Wifi_Manager.OnOff
    Friend WithEvents Lbl2 As My_Wifi_Manager.LabelX
    Friend WithEvents HidePassword As My_Wifi_Manager.OnOff
    Friend WithEvents LabelX3 As My_Wifi_Manager.LabelX
    Friend WithEvents BtnOk As My_Wifi_Manager.TButton
    Friend WithEvents LabelX4 As My_Wifi_Manager.LabelX
    Friend WithEvents Autoupdate As My_Wifi_Manager.OnOff
    Friend WithEvents BtnExit As My_Wifi_Manager.TButton
End Class
