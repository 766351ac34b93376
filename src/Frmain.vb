Public Class Frmain

    ''' <summary>
    ''' The chosen profile's name, which ProfileInfo highlights and offers as the file name.
    ''' </summary>
    Friend itm As String
    Dim Settings As New Settings

    Private Sub Frmain_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' BasicControl clears its Text when its handle is made, so the Marlett glyphs are set here.
        BtnClose.Text = "r"
        BtnMin.Text = "0"
        ContextMenuStrip1.Renderer = New Menu_Renderer
        Settings.loadSettings()
        Call New Threading.Thread(AddressOf LoadWifi_ToList) With {.IsBackground = True}.Start()
        If My.Settings.Autoupdate Then Call New Threading.Thread(AddressOf CheckUpdate) With {.IsBackground = True}.Start()
    End Sub

    ''' <summary>
    ''' Reads the interface into My.Settings, then adds the networks in range, and with ViewNetwork the
    ''' saved profiles out of range, to Lv_. It adds to the list without emptying it first.
    ''' </summary>
    Sub LoadWifi_ToList()
        Dim Info = Fields(Netsh("wlan show interfaces"))
        Dim Connected = Field(Info, "State") = "connected"
        With My.Settings
            .InterfaceName = Field(Info, "Name")
            .InterfaceGuid_ = Field(Info, "GUID")
            .PhysicalAddress_ = Field(Info, "Physical address")
            .Speed_ = Field(Info, "Receive rate (Mbps)")
            .CurrentConnection_ = If(Connected, Field(Info, "SSID"), "Nothing")
            .Secured_ = Connected AndAlso Field(Info, "Authentication") <> "Open"
            .Signal_ = Val(Field(Info, "Signal"))
        End With
        ' Each "SSID n : name" line starts a network; the lines after it until the next belong to it.
        Dim Items As New List(Of ListViewItem), Item As ListViewItem = Nothing
        For Each F In Fields(Netsh("wlan show networks mode=bssid"))
            Select Case If(F.Key.StartsWith("SSID "), "SSID", F.Key)
                Case "SSID"
                    Item = New ListViewItem({F.Value, "", ""})
                    Items.Add(Item)
                Case "Signal"
                    Item.SubItems(1).Text = F.Value
                Case "Authentication"
                    Item.SubItems(2).Text = F.Value
                Case "Encryption"
                    Item.Tag = F.Value
            End Select
        Next
        If My.Settings.ViewNetwork Then
            For Each Profile In Profiles()
                If Not Items.Exists(Function(i) i.Text = Profile) Then Items.Add(New ListViewItem({Profile, "", "Saved profile"}))
            Next
        End If
        Invoke(New MethodInvoker(Sub()
                                     LblConnection.Text = "Connection : " & My.Settings.CurrentConnection_
                                     SignalBar.Value = My.Settings.Signal_
                                     ' ShowPassword holds the "Hide passwords in the fields" switch.
                                     TxtKey.UseSystemPasswordChar = My.Settings.ShowPassword
                                     Lv_.Items.AddRange(Items.ToArray())
                                 End Sub))
    End Sub

    ''' <summary>
    ''' Connects to the selected network: through its saved profile, or else through a new profile made
    ''' from the resource template that fits its security, with the key field as its key.
    ''' </summary>
    Private Sub Connect()
        If Lv_.SelectedItems.Count = 0 Then Return
        Dim Item = Lv_.SelectedItems(0), Answer = "", ExitCode = 0
        If Not Profiles().Contains(Item.Text) Then
            Dim Template As String
            Select Case Item.SubItems(2).Text
                Case "WPA2-Personal" : Template = My.Resources.WPA2PSK
                Case "WPA-Personal" : Template = My.Resources.WPAPSK
                Case Else : Template = If(Item.Tag = "WEP", My.Resources.WEP, My.Resources.Open)
            End Select
            Dim File = IO.Path.GetTempFileName()
            IO.File.WriteAllText(File, String.Format(Template, Security.SecurityElement.Escape(Item.Text), Security.SecurityElement.Escape(TxtKey.Text)))
            Answer = Netsh("wlan add profile filename=""" & File & """", ExitCode)
            IO.File.Delete(File)
        End If
        If ExitCode = 0 Then Answer &= Netsh("wlan connect name=""" & Item.Text & """")
        MsgBox(Answer, , "Connect")
        Lv_.Items.Clear()
        LoadWifi_ToList()
    End Sub

    ''' <summary>
    ''' Tells of a newer version on the update server, and offers to open its link.
    ''' </summary>
    Sub CheckUpdate()
        Dim Update = Settings.CheckUpdate()
        If Update Is Nothing Then Return
        Invoke(New MethodInvoker(Sub()
                                     If MsgBox("A new version is there: " & Update(0) & vbCrLf & "Size : " & Update(1) & vbCrLf & "Date : " & Update(2) & vbCrLf & Update(4) & vbCrLf & vbCrLf & "Open its link?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Update") = MsgBoxResult.Yes Then Process.Start(Update(3))
                                 End Sub))
    End Sub

    ''' <summary>
    ''' Runs Windows' netsh with the given arguments and returns what it printed.
    ''' </summary>
    Private Function Netsh(Arguments As String, Optional ByRef ExitCode As Integer = 0) As String
        Using P = Process.Start(New ProcessStartInfo("netsh", Arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True, .CreateNoWindow = True})
            Dim Output = P.StandardOutput.ReadToEnd()
            P.WaitForExit()
            ExitCode = P.ExitCode
            Return Output
        End Using
    End Function

    ''' <summary>
    ''' The "Field : value" lines of netsh's output, in order. A value may hold colons itself.
    ''' </summary>
    Private Function Fields(Output As String) As List(Of KeyValuePair(Of String, String))
        Dim List As New List(Of KeyValuePair(Of String, String))
        For Each Line In Output.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim i = Line.IndexOf(":")
            If i > 0 Then List.Add(New KeyValuePair(Of String, String)(Line.Substring(0, i).Trim(), Line.Substring(i + 1).Trim()))
        Next
        Return List
    End Function

    ''' <summary>
    ''' The value of the first line of that field, or "" when there is none.
    ''' </summary>
    Private Function Field(Info As List(Of KeyValuePair(Of String, String)), Name As String) As String
        Return Info.FirstOrDefault(Function(f) f.Key = Name).Value & ""
    End Function

    Private Function Profiles() As List(Of String)
        Return Fields(Netsh("wlan show profiles")).Where(Function(f) f.Key = "All User Profile").Select(Function(f) f.Value).ToList()
    End Function

    Private Sub BtnConnect_Click(sender As Object, e As EventArgs) Handles BtnConnect.Click
        Connect()
    End Sub

    Private Sub Lv__DoubleClick(sender As Object, e As EventArgs) Handles Lv_.DoubleClick
        If My.Settings.ConnectClick Then Connect()
    End Sub

    Private Sub MnuProfile_Click(sender As Object, e As EventArgs) Handles MnuProfile.Click
        If Lv_.SelectedItems.Count = 0 Then Return
        itm = Lv_.SelectedItems(0).Text
        ' The key is shown only with the "Hide passwords in the fields" switch off.
        ProfileInfo.TxtInfo.Text = Netsh("wlan show profile name=""" & itm & """" & If(My.Settings.ShowPassword, "", " key=clear"))
        ProfileInfo.ShowDialog()
    End Sub

    Private Sub MnuInterface_Click(sender As Object, e As EventArgs) Handles MnuInterface.Click
        With InterfaceInfo_
            .LabelX7.Text = "Name : " & My.Settings.InterfaceName
            .LabelX8.Text = "GUID : " & My.Settings.InterfaceGuid_
            .LabelX9.Text = "Physical address : " & My.Settings.PhysicalAddress_
            .LabelX10.Text = "Speed : " & My.Settings.Speed_ & " Mbps"
            .LabelX11.Text = "Current connection : " & My.Settings.CurrentConnection_
            .LabelX12.Text = "Secured : " & If(My.Settings.Secured_, "Yes", "No")
            .ShowDialog()
        End With
    End Sub

    Private Sub MnuSettings_Click(sender As Object, e As EventArgs) Handles MnuSettings.Click
        FrSettings.ShowDialog()
    End Sub

    Private Sub MnuAbout_Click(sender As Object, e As EventArgs) Handles MnuAbout.Click
        FrAbout.ShowDialog()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub

    Private Sub BtnMin_Click(sender As Object, e As EventArgs) Handles BtnMin.Click
        WindowState = FormWindowState.Minimized
    End Sub

End Class
