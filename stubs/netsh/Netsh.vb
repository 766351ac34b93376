' Stand-in for Windows' netsh, for machines that have neither it nor a wireless adapter. It answers the
' few "netsh wlan" calls that My Wifi Manager makes, in netsh's layout, from a pretend radio kept in
' the folder that the environment variable NETSH_HOME names:
'   networks.txt   the networks in range, one a line: SSID;authentication;encryption;signal in %
'   profiles.txt   the profiles added, one a line: name;SSID;authentication;cipher;key
'   connection.txt the name of the profile the interface is connected to, if any
Module Netsh

    ReadOnly Home As String = Environment.GetEnvironmentVariable("NETSH_HOME")
    ReadOnly ProfilesFile As String = IO.Path.Combine(Home, "profiles.txt")
    ReadOnly ConnectionFile As String = IO.Path.Combine(Home, "connection.txt")
    Const InterfaceName = "Wi-Fi"

    Function Main(args As String()) As Integer
        Dim Options = args.Where(Function(a) a.Contains("=")).ToDictionary(Function(a) a.Split("="c)(0).ToLower(), Function(a) a.Substring(a.IndexOf("=") + 1))
        Dim Verb = String.Join(" ", args.Where(Function(a) Not a.Contains("="))).ToLower()
        Select Case Verb
            Case "wlan show interfaces" : Return ShowInterfaces()
            Case "wlan show networks" : Return ShowNetworks()
            Case "wlan show profiles" : Return ShowProfiles()
            Case "wlan show profile" : Return ShowProfile(Options("name"), Options.ContainsKey("key") AndAlso Options("key") = "clear")
            Case "wlan add profile" : Return AddProfile(Options("filename"))
            Case "wlan connect" : Return Connect(Options("name"))
        End Select
        Console.WriteLine("The following command was not found: " & String.Join(" ", args) & ".")
        Return 1
    End Function

    Sub Line(Name As String, Value As String)
        Console.WriteLine("    " & Name.PadRight(23) & ": " & Value)
    End Sub

    Function Rows(File As String) As List(Of String())
        If Not IO.File.Exists(File) Then Return New List(Of String())
        Return IO.File.ReadAllLines(File).Where(Function(l) l.Trim() <> "").Select(Function(l) l.Split({";"c}, 5)).ToList()
    End Function

    Function Networks() As List(Of String())
        Return Rows(IO.Path.Combine(Home, "networks.txt"))
    End Function

    Function Profile(Name As String) As String()
        Return Rows(ProfilesFile).FirstOrDefault(Function(p) p(0) = Name)
    End Function

    Function ShowInterfaces() As Integer
        Dim Current = If(IO.File.Exists(ConnectionFile), Profile(IO.File.ReadAllText(ConnectionFile).Trim()), Nothing)
        Dim Network = If(Current Is Nothing, Nothing, Networks().FirstOrDefault(Function(n) n(0) = Current(1)))
        Console.WriteLine() : Console.WriteLine("There is 1 interface on the system:") : Console.WriteLine()
        Line("Name", InterfaceName)
        Line("Description", "Stand-in wireless adapter")
        ' The GUID and the physical address are fixed here, whereas netsh reports the adapter's
        ' own.
        Line("GUID", "5c3f9a2e-7b41-4d0c-9e6a-2f8d1b7c4a90")
        Line("Physical address", "02:00:5e:3a:7c:11")
        Line("State", If(Network Is Nothing, "disconnected", "connected"))
        If Network IsNot Nothing Then
            Line("SSID", Network(0))
            Line("Authentication", Network(1))
            ' The receive rate is derived from the signal: 144 * 50 \ 100 = 72 for a 50% signal.
            ' Netsh reports the link's real rate instead.
            Line("Receive rate (Mbps)", (144 * CInt(Network(3)) \ 100).ToString())
            Line("Signal", Network(3) & "%")
            Line("Profile", Current(0))
        End If
        Return 0
    End Function

    ''' <summary>
    ''' The mode=bssid option is ignored here, so no BSSID, channel or radio type lines follow a
    ''' network, unlike netsh, which lists them in that mode.
    ''' </summary>
    Function ShowNetworks() As Integer
        Dim List = Networks()
        Console.WriteLine() : Console.WriteLine("Interface name : " & InterfaceName)
        Console.WriteLine("There are " & List.Count & " networks currently visible.")
        For i = 0 To List.Count - 1
            Console.WriteLine() : Console.WriteLine("SSID " & (i + 1) & " : " & List(i)(0))
            Line("Network type", "Infrastructure")
            Line("Authentication", List(i)(1))
            Line("Encryption", List(i)(2))
            Line("Signal", List(i)(3) & "%")
        Next
        Return 0
    End Function

    Function ShowProfiles() As Integer
        Console.WriteLine() : Console.WriteLine("Profiles on interface " & InterfaceName & ":") : Console.WriteLine()
        Console.WriteLine("User profiles") : Console.WriteLine("-------------")
        For Each P In Rows(ProfilesFile)
            Console.WriteLine("    All User Profile     : " & P(0))
        Next
        Return 0
    End Function

    Function ShowProfile(Name As String, Clear As Boolean) As Integer
        Dim P = Profile(Name)
        If P Is Nothing Then
            Console.WriteLine("Profile """ & Name & """ is not found on the system.")
            Return 1
        End If
        Console.WriteLine() : Console.WriteLine("Profile " & P(0) & " on interface " & InterfaceName & ":")
        Console.WriteLine() : Console.WriteLine("Profile information") : Console.WriteLine("-------------------")
        Line("Name", P(0))
        Console.WriteLine() : Console.WriteLine("Connectivity settings") : Console.WriteLine("---------------------")
        Line("SSID name", """" & P(1) & """")
        Console.WriteLine() : Console.WriteLine("Security settings") : Console.WriteLine("-----------------")
        Line("Authentication", P(2))
        Line("Cipher", P(3))
        Line("Security key", If(P(4) = "", "Absent", "Present"))
        If Clear AndAlso P(4) <> "" Then Line("Key Content", P(4))
        Return 0
    End Function

    Function AddProfile(File As String) As Integer
        Dim Doc As New Xml.XmlDocument
        Doc.Load(File)
        Dim Tag = Function(T As String) If(Doc.GetElementsByTagName(T).Count = 0, "", Doc.GetElementsByTagName(T)(0).InnerText)
        Dim Auth = Tag("authentication"), Cipher = Tag("encryption"), Key = Tag("keyMaterial")
        Dim Name = Doc.DocumentElement("name").InnerText, Ssid = Doc.GetElementsByTagName("name")(1).InnerText
        If (Auth.EndsWith("PSK") AndAlso (Key.Length < 8 OrElse Key.Length > 63)) OrElse (Cipher = "WEP" AndAlso Key.Length <> 5 AndAlso Key.Length <> 13) Then
            Console.WriteLine("Profile format error 0x80420011:")
            Console.WriteLine("The network passphrase is invalid.")
            Return 1
        End If
        Auth = If(Auth = "WPA2PSK", "WPA2-Personal", If(Auth = "WPAPSK", "WPA-Personal", "Open"))
        Cipher = If(Cipher = "AES", "CCMP", If(Cipher = "none", "None", Cipher))
        Dim Kept = Rows(ProfilesFile).Where(Function(p) p(0) <> Name).Select(Function(p) String.Join(";", p)).ToList()
        Kept.Add(String.Join(";", Name, Ssid, Auth, Cipher, Key))
        IO.File.WriteAllLines(ProfilesFile, Kept)
        Console.WriteLine("Profile " & Name & " is added on interface " & InterfaceName & ".")
        Return 0
    End Function

    Function Connect(Name As String) As Integer
        Dim P = Profile(Name)
        If P Is Nothing Then
            Console.WriteLine("There is no profile """ & Name & """ assigned to the specified interface.")
            Return 1
        End If
        If Not Networks().Exists(Function(n) n(0) = P(1)) Then
            Console.WriteLine("The network specified by profile """ & Name & """ is not available to connect.")
            Return 1
        End If
        IO.File.WriteAllText(ConnectionFile, Name)
        Console.WriteLine("Connection request was completed successfully.")
        Return 0
    End Function

End Module
