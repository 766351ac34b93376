''' <summary>
''' Dialog form that closes itself when its OK button is clicked.
''' </summary>
Public Class FrAbout

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        Me.Close()
    End Sub

End Class
