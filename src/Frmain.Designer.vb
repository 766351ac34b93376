<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmain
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
        Me.components = New System.ComponentModel.Container()
        Me.Theme1 = New My_Wifi_Manager.Theme()
        Me.BtnClose = New My_Wifi_Manager.BasicControl()
        Me.BtnMin = New My_Wifi_Manager.BasicControl()
        Me.SignalBar = New My_Wifi_Manager.CircularProgressBar()
        Me.LblConnection = New My_Wifi_Manager.LabelX()
        Me.Lv_ = New System.Windows.Forms.ListView()
        Me.ColNetwork = New System.Windows.Forms.ColumnHeader()
        Me.ColSignal = New System.Windows.Forms.ColumnHeader()
        Me.ColSecurity = New System.Windows.Forms.ColumnHeader()
        Me.TxtKey = New System.Windows.Forms.TextBox()
        Me.BtnConnect = New My_Wifi_Manager.TButton()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuProfile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInterface = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Theme1
        '
        Me.Theme1.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Theme1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Theme1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Theme1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Theme1.Location = New System.Drawing.Point(0, 0)
        Me.Theme1.Name = "Theme1"
        Me.Theme1.Size = New System.Drawing.Size(360, 400)
        Me.Theme1.TabIndex = 0
        Me.Theme1.Text = ".: My Wifi Manager :."
        '
        'BtnClose
        '
        Me.BtnClose.Location = New System.Drawing.Point(338, 2)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(16, 16)
        Me.BtnClose.TabIndex = 1
        '
        'BtnMin
        '
        Me.BtnMin.Location = New System.Drawing.Point(318, 2)
        Me.BtnMin.Name = "BtnMin"
        Me.BtnMin.Size = New System.Drawing.Size(16, 16)
        Me.BtnMin.TabIndex = 2
        '
        'SignalBar
        '
        Me.SignalBar.Color1 = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.SignalBar.Color2 = System.Drawing.Color.DodgerBlue
        Me.SignalBar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.SignalBar.Location = New System.Drawing.Point(12, 28)
        Me.SignalBar.Name = "SignalBar"
        Me.SignalBar.Size = New System.Drawing.Size(100, 100)
        Me.SignalBar.TabIndex = 3
        '
        'LblConnection
        '
        Me.LblConnection.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.LblConnection.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Me.LblConnection.ForeColor = System.Drawing.Color.White
        Me.LblConnection.IsLink = False
        Me.LblConnection.Link = Nothing
        Me.LblConnection.Location = New System.Drawing.Point(124, 68)
        Me.LblConnection.Name = "LblConnection"
        Me.LblConnection.Size = New System.Drawing.Size(17, 23)
        Me.LblConnection.TabIndex = 4
        Me.LblConnection.Text = " ..."
        '
        'Lv_
        '
        Me.Lv_.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Lv_.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColNetwork, Me.ColSignal, Me.ColSecurity})
        Me.Lv_.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Lv_.ForeColor = System.Drawing.Color.White
        Me.Lv_.FullRowSelect = True
        Me.Lv_.HideSelection = False
        Me.Lv_.Location = New System.Drawing.Point(12, 136)
        Me.Lv_.MultiSelect = False
        Me.Lv_.Name = "Lv_"
        Me.Lv_.Size = New System.Drawing.Size(336, 212)
        Me.Lv_.TabIndex = 5
        Me.Lv_.UseCompatibleStateImageBehavior = False
        Me.Lv_.View = System.Windows.Forms.View.Details
        '
        'ColNetwork
        '
        Me.ColNetwork.Text = "Network"
        Me.ColNetwork.Width = 160
        '
        'ColSignal
        '
        Me.ColSignal.Text = "Signal"
        Me.ColSignal.Width = 60
        '
        'ColSecurity
        '
        Me.ColSecurity.Text = "Security"
        Me.ColSecurity.Width = 110
        '
        'TxtKey
        '
        Me.TxtKey.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.TxtKey.ForeColor = System.Drawing.Color.White
        Me.TxtKey.Location = New System.Drawing.Point(12, 361)
        Me.TxtKey.Name = "TxtKey"
        Me.TxtKey.Size = New System.Drawing.Size(224, 20)
        Me.TxtKey.TabIndex = 6
        '
        'BtnConnect
        '
        Me.BtnConnect.BackColor = System.Drawing.Color.Transparent
        Me.BtnConnect.BottomColor = System.Drawing.Color.Brown
        Me.BtnConnect.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnConnect.Image = Nothing
        Me.BtnConnect.ImageAlignment = My_Wifi_Manager.TButton.ImageAlignments.Left
        Me.BtnConnect.ImageSize = New System.Drawing.Size(0, 0)
        Me.BtnConnect.Location = New System.Drawing.Point(248, 356)
        Me.BtnConnect.Name = "BtnConnect"
        Me.BtnConnect.Size = New System.Drawing.Size(100, 30)
        Me.BtnConnect.TabIndex = 7
        Me.BtnConnect.Text = "Connect"
        Me.BtnConnect.TopColor = System.Drawing.Color.DodgerBlue
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ForeColor = System.Drawing.Color.White
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuProfile, Me.MnuInterface, Me.MnuSettings, Me.MnuAbout})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(165, 92)
        '
        'MnuProfile
        '
        Me.MnuProfile.ForeColor = System.Drawing.Color.White
        Me.MnuProfile.Name = "MnuProfile"
        Me.MnuProfile.Size = New System.Drawing.Size(164, 22)
        Me.MnuProfile.Text = "Profile details"
        '
        'MnuInterface
        '
        Me.MnuInterface.ForeColor = System.Drawing.Color.White
        Me.MnuInterface.Name = "MnuInterface"
        Me.MnuInterface.Size = New System.Drawing.Size(164, 22)
        Me.MnuInterface.Text = "Interface details"
        '
        'MnuSettings
        '
        Me.MnuSettings.ForeColor = System.Drawing.Color.White
        Me.MnuSettings.Name = "MnuSettings"
        Me.MnuSettings.Size = New System.Drawing.Size(164, 22)
        Me.MnuSettings.Text = "Settings"
        '
        'MnuAbout
        '
        Me.MnuAbout.ForeColor = System.Drawing.Color.White
        Me.MnuAbout.Name = "MnuAbout"
        Me.MnuAbout.Size = New System.Drawing.Size(164, 22)
        Me.MnuAbout.Text = "About"
        '
        'Frmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 400)
        Me.Controls.Add(Me.BtnConnect)
        Me.Controls.Add(Me.TxtKey)
        Me.Controls.Add(Me.Lv_)
        Me.Controls.Add(Me.LblConnection)
        Me.Controls.Add(Me.SignalBar)
        Me.Controls.Add(Me.BtnMin)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.Theme1)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frmain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "My Wifi Manager"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Theme1 As My_Wifi_Manager.Theme
    Friend WithEvents BtnClose As My_Wifi_Manager.BasicControl
    Friend WithEvents BtnMin As My_Wifi_Manager.BasicControl
    Friend WithEvents SignalBar As My_Wifi_Manager.CircularProgressBar
    Friend WithEvents LblConnection As My_Wifi_Manager.LabelX
    Friend WithEvents Lv_ As System.Windows.Forms.ListView
    Friend WithEvents ColNetwork As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColSignal As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColSecurity As System.Windows.Forms.ColumnHeader
    Friend WithEvents TxtKey As System.Windows.Forms.TextBox
    Friend WithEvents BtnConnect As My_Wifi_Manager.TButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuProfile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuInterface As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbout As System.Windows.Forms.ToolStripMenuItem
End Class
