' Stores four switches from FrSettings in the registry through SaveSetting, each in its own
' section under key "1". loadSettings copies them into My.Settings only when the SavedSettings
' marker exists, so SaveSettings must have run first. CheckUpdate downloads an update manifest and
' returns its details when its version differs from the running program's.
Imports System.Net
Imports System.Xml
Public Class Settings
    Sub SaveSettings()
        Dim frs As FrSettings = My.Forms.FrSettings
        ' loadSettings checks this marker before it reads any of the other values.
        SaveSetting("Mywifimanager", "SavedSettings", "1", "SavedSettings")
        SaveSetting("Mywifimanager", "ViewNetwork", "1", frs.ViewNetwork.On_Off)
        SaveSetting("Mywifimanager", "ConnectClick", "1", frs.ConnectClick.On_Off)
        SaveSetting("Mywifimanager", "HidePassword", "1", frs.HidePassword.On_Off)
        SaveSetting("Mywifimanager", "Autoupdate", "1", frs.Autoupdate.On_Off)
    End Sub

    Sub loadSettings()
        If Not String.IsNullOrWhiteSpace(GetSetting("Mywifimanager", "SavedSettings", "1")) Then
            My.Settings.ViewNetwork = GetSetting("Mywifimanager", "ViewNetwork", "1")
            ' The value saved under HidePassword is loaded into My.Settings.ShowPassword.
            My.Settings.ShowPassword = GetSetting("Mywifimanager", "HidePassword", "1")
            My.Settings.ConnectClick = GetSetting("Mywifimanager", "ConnectClick", "1")
            My.Settings.Autoupdate = GetSetting("Mywifimanager", "Autoupdate", "1")
        End If
    End Sub

    Shared Function CheckUpdate() As List(Of String)
        Dim list As New List(Of String)
        Try
            Using wClient As New WebClient
                Dim Xml = wClient.DownloadString("https://updates.example/Update/Mywifimanager/Update.xml")
                Dim Document As New XmlDocument
                Document.XmlResolver = Nothing
                Document.LoadXml(Xml)
                Dim UpdateNode As XmlNode = Document.SelectSingleNode("Update")
                If UpdateNode.SelectNodes("version").Item(0).InnerText = Reflection.Assembly.GetEntryAssembly().GetName().Version.ToString() Then
                    Return Nothing

                Else
                    ' The list holds the version, size, date, link and comment, in that order.
                    list.Add(UpdateNode.SelectNodes("version").Item(0).InnerText)
                    list.Add(UpdateNode.SelectNodes("Size").Item(0).InnerText)
                    list.Add(UpdateNode.SelectNodes("Date").Item(0).InnerText)
                    list.Add(UpdateNode.SelectNodes("Link").Item(0).InnerText)
                    list.Add(UpdateNode.SelectNodes("comment").Item(0).InnerText)
                End If
            End Using
        Catch
            ' Any failure, such as a network error or a missing node, returns Nothing, which is
            ' the same result as being up to date.
            Return Nothing
        End Try
        Return list
    End Function

End Class
