<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrAbout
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
        Me.BtnOk = New My_Wifi_Manager.TButton()
        Me.LabelX1 = New My_Wifi_Manager.LabelX()
        Me.LabelX5 = New My_Wifi_Manager.LabelX()
        Me.LabelX6 = New My_Wifi_Manager.LabelX()
        Me.LabelX7 = New My_Wifi_Manager.LabelX()
        Me.LabelX8 = New My_Wifi_Manager.LabelX()
        Me.SuspendLayout()
        '
        'Theme1
        '
        Me.Theme1.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Theme1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Theme1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Theme1.Location = New System.Drawing.Point(0, 0)
        Me.Theme1.Name = "Theme1"
        Me.Theme1.Size = New System.Drawing.Size(266, 210)
        Me.Theme1.TabIndex = 0
        Me.Theme1.Text = ".: About :."
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.Color.Transparent
        Me.BtnOk.BottomColor = System.Drawing.Color.Brown
        Me.BtnOk.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnOk.Image = Nothing
        Me.BtnOk.ImageAlignment = My_Wifi_Manager.TButton.ImageAlignments.Left
        Me.BtnOk.ImageSize = New System.Drawing.Size(0, 0)
        Me.BtnOk.Location = New System.Drawing.Point(162, 169)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(96, 30)
        Me.BtnOk.TabIndex = 1
        Me.BtnOk.Text = "Ok"
        Me.BtnOk.TopColor = System.Drawing.Color.DodgerBlue
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.LabelX1.ForeColor = System.Drawing.Color.White
        Me.LabelX1.IsLink = False
        Me.LabelX1.Link = Nothing
        Me.LabelX1.Location = New System.Drawing.Point(29, 38)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(171, 32)
        Me.LabelX1.TabIndex = 2
        Me.LabelX1.Text = "My Wifi Manager version 1.0.0.2"
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.LabelX5.ForeColor = System.Drawing.Color.White
        Me.LabelX5.IsLink = True
        Me.LabelX5.Link = "www.contoso.example"
        Me.LabelX5.Location = New System.Drawing.Point(18, 134)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(157, 18)
        Me.LabelX5.TabIndex = 6
        Me.LabelX5.Text = "WebSite contoso.example"
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.LabelX6.ForeColor = System.Drawing.Color.White
        Me.LabelX6.IsLink = True
        Me.LabelX6.Link = "mailto:jdoe@contoso.example"
        Me.LabelX6.Location = New System.Drawing.Point(18, 76)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(240, 23)
        Me.LabelX6.TabIndex = 7
        Me.LabelX6.Text = "Email : jdoe@contoso.example"
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.LabelX7.ForeColor = System.Drawing.Color.White
        Me.LabelX7.IsLink = True
        Me.LabelX7.Link = "https://www.facebook.com/john.doe.00"
        Me.LabelX7.Location = New System.Drawing.Point(18, 105)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(242, 23)
        Me.LabelX7.TabIndex = 8
        Me.LabelX7.Text = "FaceBook  John.doe.00"
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.LabelX8.ForeColor = System.Drawing.Color.White
        Me.LabelX8.IsLink = True
        Me.LabelX8.Link = "https://www.youtube.com/channel/UC0000000000000000000000"
        Me.LabelX8.Location = New System.Drawing.Point(18, 162)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(157, 18)
        Me.LabelX8.TabIndex = 9
        Me.LabelX8.Text = "Youtbe  @Contoso"
        '
        'FrAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(266, 210)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.Theme1)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrAbout"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrAbout"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Theme1 As My_Wifi_Manager.Theme
    Friend WithEvents BtnOk As My_Wifi_Manager.TButton
    Friend WithEvents LabelX1 As My_Wifi_Manager.LabelX
    Friend WithEvents LabelX5 As My_Wifi_Manager.LabelX
    Friend WithEvents LabelX6 As My_Wifi_Manager.LabelX
    Friend WithEvents LabelX7 As My_Wifi_Manager.LabelX
    Friend WithEvents LabelX8 As My_Wifi_Manager.LabelX
End Class
