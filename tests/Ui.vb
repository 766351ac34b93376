Imports System.Reflection
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's windows on the test thread as a user would.
''' </summary>
Module Ui
    ''' <summary>
    ''' Pumps window messages until Done holds, failing after 20 seconds.
    ''' </summary>
    Sub WaitFor(Done As Func(Of Boolean))
        Dim Deadline = Now.AddSeconds(20)
        Do Until Done()
            Assert.True(Now < Deadline, "timed out")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Raises a control's Click as a mouse click does.
    ''' </summary>
    Sub Click(Target As Control, Optional Handler As String = "OnClick")
        GetType(Control).GetMethod(Handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs Action, lets Inside act on the first modal window that it opens, and closes that window and
    ''' any other that Action opens. Returns the first window's message when it is a message box, else its
    ''' Text; Nothing when none opened.
    ''' </summary>
    Function Modal(Action As Action, Optional Inside As Action(Of Form) = Nothing) As String
        Dim Shown As String = Nothing, Seen = False, Before = Application.OpenForms.Cast(Of Form)().ToList()
        Dim Timer As New Timer With {.Interval = 100}
        AddHandler Timer.Tick, Sub()
                                   Dim Window = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not Before.Contains(f))
                                   If Window Is Nothing Then Return
                                   Timer.Stop()
                                   If Not Seen Then
                                       Seen = True
                                       ' Mono's message box keeps its message in this field.
                                       Dim Message = Window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       Shown = If(Message Is Nothing, Window.Text, Message.GetValue(Window))
                                       If Inside IsNot Nothing Then Inside(Window)
                                   End If
                                   If Window.Visible Then Window.Close()
                                   Timer.Start()
                               End Sub
        Timer.Start()
        Action()
        Timer.Dispose()
        Return Shown
    End Function
End Module

''' <summary>
''' Each test gets a pretend radio of its own, with the sample networks of stubs/netsh, the netsh
''' launcher on PATH, and the main form shown through My.Forms with its list loaded.
''' </summary>
Public MustInherit Class UiTest
    Protected Shared ReadOnly Stubs As String = IO.Path.GetFullPath(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(UiTest).Assembly.Location), "..", "..", "..", "..", "stubs"))
    Protected ReadOnly Radio As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Protected ReadOnly Main As Frmain

    Sub New()
        IO.Directory.CreateDirectory(Radio)
        IO.File.Copy(IO.Path.Combine(Stubs, "netsh", "networks.txt"), IO.Path.Combine(Radio, "networks.txt"))
        Environment.SetEnvironmentVariable("NETSH_HOME", Radio)
        Dim Launcher = IO.Path.Combine(Stubs, "netsh")
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(Launcher) Then Environment.SetEnvironmentVariable("PATH", Launcher & ":" & Environment.GetEnvironmentVariable("PATH"))
        My_Wifi_Manager.My.Settings.Autoupdate = False
        Main = My_Wifi_Manager.My.Forms.Frmain
        If Not Main.Visible Then
            Main.Show()
            WaitFor(Function() Main.Lv_.Items.Count > 0)
        End If
    End Sub

    ''' <summary>
    ''' Empties and reloads the list as FrSettings' Save does.
    ''' </summary>
    Protected Sub Reload()
        Main.Lv_.Items.Clear()
        Main.LoadWifi_ToList()
    End Sub

    Protected Sub SelectNetwork(Name As String, Key As String)
        Main.Lv_.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = Name).Selected = True
        Main.TxtKey.Text = Key
    End Sub
End Class
