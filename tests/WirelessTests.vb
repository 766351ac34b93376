''' <summary>
''' Tests the wireless manager's main form through the UiTest helpers. Each test seeds files in the
''' Radio folder or flips settings, calls Reload, selects a network and clicks controls, then checks
''' the returned dialog text along with the form's list, labels and signal bar. A saved profile
''' exists only if SaveProfile runs before Reload. ViewNetwork takes effect through Reload, while
''' ConnectClick is read when the double-click happens.
''' </summary>
Public Class WirelessTests
    Inherits UiTest

    Private Sub SaveProfile(Name As String, Key As String)
        ' WriteAllText replaces profiles.txt, so at most one saved profile exists. For example,
        ' SaveProfile("HomeNet", "secret123") writes
        ' "HomeNet;HomeNet;WPA2-Personal;CCMP;secret123".
        IO.File.WriteAllText(IO.Path.Combine(Radio, "profiles.txt"), Name & ";" & Name & ";WPA2-Personal;CCMP;" & Key)
    End Sub

    <Fact>
    Sub ListShowsTheNetworksInRangeAndSavedProfilesOnlyWithViewNetwork()
        SaveProfile("Faraway", "far-away-key")
        My_Wifi_Manager.My.Settings.ViewNetwork = False
        Reload()
        ' With ViewNetwork off, only the three networks in range are listed and the saved Faraway
        ' profile stays hidden.
        Assert.Equal({"Cafe Guest", "HomeNet", "OldRouter"}, Main.Lv_.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        ' Item 1's subitems hold the name, the signal as a percentage and the security type.
        Assert.Equal({"HomeNet", "78%", "WPA2-Personal"}, Main.Lv_.Items(1).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))
        My_Wifi_Manager.My.Settings.ViewNetwork = True
        Reload()
        ' A saved profile that is out of range is appended after the networks in range.
        Assert.Equal({"Cafe Guest", "HomeNet", "OldRouter", "Faraway"}, Main.Lv_.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
    End Sub

    <Fact>
    Sub ConnectingWithAGoodKeyAddsTheProfileAndConnectsAndAgainUsesTheProfile()
        Reload()
        SelectNetwork("HomeNet", "secret123")
        ' Modal returns the text of the message raised by the click.
        Dim Answer = Modal(Sub() Click(Main.BtnConnect))
        Assert.Contains("Profile HomeNet is added", Answer)
        Assert.Contains("completed successfully", Answer)
        Assert.Equal("Connection : HomeNet", Main.LblConnection.Text)
        Assert.Equal(78, Main.SignalBar.Value)
        Assert.True(My_Wifi_Manager.My.Settings.Secured_)
        ' With its profile saved, the network needs no key.
        IO.File.Delete(IO.Path.Combine(Radio, "connection.txt"))
        SelectNetwork("HomeNet", "")
        Answer = Modal(Sub() Click(Main.BtnConnect))
        ' The absence of "added" shows that the stored profile was reused instead of a new one
        ' being created.
        Assert.DoesNotContain("added", Answer)
        Assert.Equal("Connection : HomeNet", Main.LblConnection.Text)
    End Sub

    <Fact>
    Sub AnEmptyKeyIsRefusedAndNothingConnects()
        Reload()
        SelectNetwork("HomeNet", "")
        Assert.Contains("passphrase is invalid", Modal(Sub() Click(Main.BtnConnect)))
        Assert.Equal("Connection : Nothing", Main.LblConnection.Text)
        ' A refused key leaves the signal bar at zero.
        Assert.Equal(0, Main.SignalBar.Value)
    End Sub

    <Fact>
    Sub TheProfileFollowsTheNetworksSecurity()
        Reload()
        ' WEP takes a key of 5 or 13 characters; an open network takes none.
        SelectNetwork("OldRouter", "abc")
        Assert.Contains("passphrase is invalid", Modal(Sub() Click(Main.BtnConnect)))
        SelectNetwork("Cafe Guest", "")
        Assert.Contains("completed successfully", Modal(Sub() Click(Main.BtnConnect)))
        ' Unlike the WPA2 connection, joining an open network leaves Secured_ false.
        Assert.False(My_Wifi_Manager.My.Settings.Secured_)
    End Sub

    <Fact>
    Sub DoubleClickConnectsOnlyWithConnectClick()
        Reload()
        SelectNetwork("Cafe Guest", "")
        My_Wifi_Manager.My.Settings.ConnectClick = False
        ' With ConnectClick off, a double-click raises no dialog, so Modal returns Nothing.
        Assert.Null(Modal(Sub() Click(Main.Lv_, "OnDoubleClick")))
        My_Wifi_Manager.My.Settings.ConnectClick = True
        Assert.Contains("completed successfully", Modal(Sub() Click(Main.Lv_, "OnDoubleClick")))
    End Sub

    <Fact>
    Sub ProfileDetailsHighlightTheNameAndHoldTheKeyOnlyWhenPasswordsAreNotHidden()
        SaveProfile("HomeNet", "secret123")
        Reload()
        SelectNetwork("HomeNet", "")
        Dim Info = My_Wifi_Manager.My.Forms.ProfileInfo
        For Each Hide In {True, False}
            My_Wifi_Manager.My.Settings.ShowPassword = Hide
            Modal(Sub() Main.MnuProfile.PerformClick())
            Assert.Equal("HomeNet", Main.itm)
            ' The key line appears only when ShowPassword is False.
            Assert.Equal(Not Hide, Info.TxtInfo.Text.Contains("Key Content            : secret123"))
            ' Selecting the seven characters of the first "HomeNet" lets SelectionColor report its
            ' highlight colour.
            Info.TxtInfo.Select(Info.TxtInfo.Text.IndexOf("HomeNet"), 7)
            Assert.Equal(Color.Red.ToArgb(), Info.TxtInfo.SelectionColor.ToArgb())
        Next
    End Sub

    <Fact>
    Sub ProfileDetailsSaveAsFileWritesTheText()
        SaveProfile("HomeNet", "secret123")
        Reload()
        SelectNetwork("HomeNet", "")
        ' Shown keeps the displayed text so it can be compared with the saved file.
        Dim File = IO.Path.Combine(Radio, "HomeNet.txt"), Shown = ""
        Modal(Sub() Main.MnuProfile.PerformClick(),
              Sub(Info)
                  Shown = CType(Info, ProfileInfo).TxtInfo.Text
                  Modal(Sub() Click(CType(Info, ProfileInfo).BtnSave),
                        Sub(Dialog)
                            ' The save dialog proposes "HomeNet.txt". Replacing it with a full
                            ' path writes the file inside the Radio folder.
                            Dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "HomeNet.txt").Text = File
                            Dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                        End Sub)
              End Sub)
        Assert.Equal(Shown, IO.File.ReadAllText(File))
    End Sub

    <Fact>
    Sub InterfaceDetailsShowTheInterface()
        Reload()
        Modal(Sub() Main.MnuInterface.PerformClick())
        With My_Wifi_Manager.My.Forms.InterfaceInfo_
            Assert.Equal("GUID : 5c3f9a2e-7b41-4d0c-9e6a-2f8d1b7c4a90", .LabelX8.Text)
            Assert.Equal("Physical address : 02:00:5e:3a:7c:11", .LabelX9.Text)
            Assert.Equal("Current connection : Nothing", .LabelX11.Text)
        End With
    End Sub
End Class
