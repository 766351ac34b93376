''' <summary>
''' Tests of the main window, run against the form that UiTest shows through My.Forms. The tests
''' check its title, the glyph buttons, the context menu and the Close button, and that Settings and
''' About open from the menu with their own titles. They also check that the four switches on
''' FrSettings are saved and read back by loadSettings, and that the window frame can paint at zero
''' height without throwing.
''' </summary>
Public Class MainFormTests
    Inherits UiTest

    <Fact>
    Sub MainWindowShowsItsPartsAndItsCloseButtonCloses()
        Assert.Equal(".: My Wifi Manager :.", Main.Theme1.Text)
        ' These are the Marlett glyphs that Frmain_Load puts on the two buttons.
        Assert.Equal({"r", "0"}, {Main.BtnClose.Text, Main.BtnMin.Text})
        Assert.IsType(Of Menu_Renderer)(Main.ContextMenuStrip1.Renderer)
        Assert.Same(Main.ContextMenuStrip1, Main.Lv_.ContextMenuStrip)
        Assert.Equal({"Profile details", "Interface details", "Settings", "About"}, Main.ContextMenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
        Click(Main.BtnClose)
        ' The form was opened with Show, not as a dialog, so Close also disposes it.
        Assert.True(Main.IsDisposed)
    End Sub

    <Fact>
    Sub SettingsAndAboutOpenFromTheMenuWithTheirOwnTitles()
        Dim Title = ""
        ' Modal closes the dialog after Inside runs, so the title has to be read inside the
        ' callback.
        Modal(Sub() Main.MnuSettings.PerformClick(), Sub(f) Title = CType(f, FrSettings).Theme1.Text)
        Assert.Equal(".: Settings :.", Title)
        Dim About As FrAbout = Nothing
        Modal(Sub() Main.MnuAbout.PerformClick(), Sub(f)
                                                      About = f
                                                      Click(About.BtnOk)
                                                  End Sub)
        Assert.Equal(".: About :.", About.Theme1.Text)
        ' Clicking OK hides the About dialog instead of leaving it open.
        Assert.False(About.Visible)
    End Sub

    <Fact>
    Sub SaveStoresTheFourSwitchesAndLoadSettingsReadsThemBack()
        With My_Wifi_Manager.My.Settings
            .ViewNetwork = False : .ConnectClick = True : .ShowPassword = False : .Autoupdate = False
        End With
        Dim Form = My_Wifi_Manager.My.Forms.FrSettings
        Form.Show()
        ' A click flips a switch.
        Click(Form.ViewNetwork) : Click(Form.ConnectClick) : Click(Form.HidePassword)
        ' The switches start at False, True, False, False; three clicks flip the first three to
        ' True, False, True, and Autoupdate stays False. HidePassword is the switch for the
        ' ShowPassword setting.
        Assert.Equal({True, False, True, False}, {Form.ViewNetwork.On_Off, Form.ConnectClick.On_Off, Form.HidePassword.On_Off, Form.Autoupdate.On_Off})
        Click(Form.BtnOk)
        ' Saving empties the list and loads it again, so the test waits until it has items again.
        WaitFor(Function() Main.Lv_.Items.Count > 0)
        With My_Wifi_Manager.My.Settings
            ' Other values are written here so that loadSettings must restore the saved ones;
            ' Autoupdate is set to True and must come back False.
            .ViewNetwork = False : .ConnectClick = True : .ShowPassword = False : .Autoupdate = True
            Call New My_Wifi_Manager.Settings().loadSettings()
            Assert.Equal({True, False, True, False}, { .ViewNetwork, .ConnectClick, .ShowPassword, .Autoupdate})
        End With
    End Sub

    <Fact>
    Sub TheFramePaintsInAWindowWithNoHeight()
        Using About As New FrAbout
            About.Show()
            ' A client height of 0 gives the frame nothing to paint into.
            About.ClientSize = New Size(About.ClientSize.Width, 0)
            Using Image As New Bitmap(1, 1), Canvas = Graphics.FromImage(Image)
                ' OnPaint is protected, so it is called through reflection with a 1x1 bitmap; the
                ' test passes if no exception is thrown.
                GetType(Control).GetMethod("OnPaint", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(About.Theme1, {New PaintEventArgs(Canvas, About.Theme1.ClientRectangle)})
            End Using
        End Using
    End Sub
End Class
