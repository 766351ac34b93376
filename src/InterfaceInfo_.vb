''' <summary>
''' Dialog that adds a Theme control when it loads and closes when its button is clicked.
''' </summary>
Public Class InterfaceInfo_

    Private Sub InterfaceInfo_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim tema As New Theme
        Me.Controls.Add(tema)
    End Sub

    Private Sub TButton1_Click(sender As Object, e As EventArgs) Handles TButton1.Click
        Me.Close()
    End Sub
End Class
