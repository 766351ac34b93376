<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceInfo_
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
        Me.TButton1 = New My_Wifi_Manager.TButton()
        Me.LabelX12 = New My_Wifi_Manager.LabelX()
        Me.LabelX11 = New My_Wifi_Manager.LabelX()
        Me.LabelX10 = New My_Wifi_Manager.LabelX()
        Me.LabelX9 = New My_Wifi_Manager.LabelX()
        Me.LabelX8 = New My_Wifi_Manager.LabelX()
        Me.LabelX7 = New My_Wifi_Manager.LabelX()
        Me.Theme1 = New My_Wifi_Manager.Theme()
        Me.SuspendLayout()
        '
        'TButton1
        '
        Me.TButton1.BackColor = System.Drawing.Color.Transparent
        Me.TButton1.BottomColor = System.Drawing.Color.Brown
        Me.TButton1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TButton1.Image = Nothing
        Me.TButton1.ImageAlignment = My_Wifi_Manager.TButton.ImageAlignments.Left
        Me.TButton1.ImageSize = New System.Drawing.Size(0, 0)
        Me.TButton1.Location = New System.Drawing.Point(297, 216)
        Me.TButton1.Name = "TButton1"
        Me.TButton1.Size = New System.Drawing.Size(114, 31)
        Me.TButton1.TabIndex = 14
        Me.TButton1.Text = "Ok"
        Me.TButton1.TopColor = System.Drawing.Color.DodgerBlue
        '
        'LabelX12
        '
        Me.LabelX12.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.LabelX12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.LabelX12.ForeColor = System.Drawing.Color.White
        Me.LabelX12.IsLink = False
        Me.LabelX12.Link = Nothing
        Me.LabelX12.Location = New System.Drawing.Point(12, 208)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(17, 23)
        Me.LabelX12.TabIndex = 13
        Me.LabelX12.Text = " ..."
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.LabelX11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.LabelX11.ForeColor = System.Drawing.Color.White
        Me.LabelX11.IsLink = False
        Me.LabelX11.Link = Nothing
        Me.LabelX11.Location = New System.Drawing.Point(12, 171)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(17, 23)
        Me.LabelX11.TabIndex = 12
        Me.LabelX11.Text = " ..."
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.LabelX10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.LabelX10.ForeColor = System.Drawing.Color.White
        Me.LabelX10.IsLink = False
        Me.LabelX10.Link = Nothing
        Me.LabelX10.Location = New System.Drawing.Point(12, 134)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(17, 23)
        Me.LabelX10.TabIndex = 11
        Me.LabelX10.Text = " ..."
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.LabelX9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.LabelX9.ForeColor = System.Drawing.Color.White
        Me.LabelX9.IsLink = False
        Me.LabelX9.Link = Nothing
        Me.LabelX9.Location = New System.Drawing.Point(12, 97)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(17, 23)
        Me.LabelX9.TabIndex = 10
        Me.LabelX9.Text = " ..."
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.LabelX8.ForeColor = System.Drawing.Color.White
        Me.LabelX8.IsLink = False
        Me.LabelX8.Link = Nothing
        Me.LabelX8.Location = New System.Drawing.Point(12, 60)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(17, 23)
        Me.LabelX8.TabIndex = 9
        Me.LabelX8.Text = " ..."
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.LabelX7.ForeColor = System.Drawing.Color.White
        Me.LabelX7.IsLink = False
        Me.LabelX7.Link = Nothing
        Me.LabelX7.Location = New System.Drawing.Point(12, 31)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(17, 23)
        Me.LabelX7.TabIndex = 8
        Me.LabelX7.Text = " ..."
        '
        'Theme1
        '
        Me.Theme1.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Theme1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Theme1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Theme1.Location = New System.Drawing.Point(0, 0)
        Me.Theme1.Name = "Theme1"
        Me.Theme1.Size = New System.Drawing.Size(420, 256)
        Me.Theme1.TabIndex = 0
        Me.Theme1.Text = ".: Interface details :."
        '
        'InterfaceInfo_
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 256)
        Me.Controls.Add(Me.TButton1)
        Me.Controls.Add(Me.LabelX12)
        Me.Controls.Add(Me.LabelX11)
        Me.Controls.Add(Me.LabelX10)
        Me.Controls.Add(Me.LabelX9)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.Theme1)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "InterfaceInfo_"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "InterfaceInfo"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Theme1 As My_Wifi_Manager.Theme
    Friend WithEvents LabelX7 As My_Wifi_Manager.LabelX
    Friend WithEvents LabelX8 As My_Wifi_Manager.LabelX
    Friend WithEvents LabelX9 As My_Wifi_Manager.LabelX
    Friend WithEvents LabelX10 As My_Wifi_Manager.LabelX
    Friend WithEvents LabelX11 As My_Wifi_Manager.LabelX
    Friend WithEvents LabelX12 As My_Wifi_Manager.LabelX
    Friend WithEvents TButton1 As My_Wifi_Manager.TButton
End Class
