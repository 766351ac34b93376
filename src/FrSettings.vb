' Settings dialog: on load it copies four saved options into its toggle controls, and OK saves and
' reloads the settings, clears the main form's list, then starts background threads to refill it
' with Wi-Fi entries and, when auto-update is on, check for updates.
Imports System.Threading
Public Class FrSettings

    Dim Settings As New Settings
    Dim thread_ As Thread

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        Settings.SaveSettings()
        Settings.loadSettings()
        With Frmain
            .Lv_.Items.Clear()
            .Lv_.Controls.Clear()
            ' The list is cleared before this thread starts, so it fills an empty list; thread_ is
            ' then overwritten, keeping only the last thread started.
            thread_ = New Thread(AddressOf .LoadWifi_ToList)
            thread_.Start()
            If My.Settings.Autoupdate = True Then
                thread_ = New Thread(AddressOf .CheckUpdate)
                thread_.Start()
            End If
            Close()
        End With
    End Sub

    Private Sub FrSettings_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            With Me
                .ViewNetwork.On_Off = My.Settings.ViewNetwork
                .ConnectClick.On_Off = My.Settings.ConnectClick
                .HidePassword.On_Off = My.Settings.ShowPassword
                .Autoupdate.On_Off = My.Settings.Autoupdate
            End With
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub
End Class
