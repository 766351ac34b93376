' When the form loads, each line of TxtInfo that contains Frmain.itm gets one occurrence of it
' shown in red bold text. The save button writes the whole text to a .txt file that the user
' picks, and the exit button closes the form.
Imports System.IO
Public Class ProfileInfo

    Private Sub ProfileInfo_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim MyLinesInfo = TxtInfo.Lines
        Dim MatchIndex As Integer = 0

        Dim matchingItems As System.Text.RegularExpressions.MatchCollection

        For Each line In MyLinesInfo
            If line.Contains(Frmain.itm) Then
                ' Escape makes the name match as literal text, and IgnoreCase lets a match differ
                ' in letter case from Frmain.itm.
                matchingItems = System.Text.RegularExpressions.Regex.Matches(TxtInfo.Text, System.Text.RegularExpressions.Regex.Escape(Frmain.itm), System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                ' Matches are taken from the whole text, so MatchIndex moves on to the next match each time
                ' a line contains the name.
                TxtInfo.SelectionStart = matchingItems.Item(MatchIndex).Index
                ' Each match is as long as the name, because the pattern is the name's literal
                ' text.
                TxtInfo.SelectionLength = Frmain.itm.Length()
                TxtInfo.SelectionColor = Color.Red
                TxtInfo.SelectionFont = New Font("Times New Roman", 9, FontStyle.Bold)
                MatchIndex += 1
            End If
        Next

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If TxtInfo.TextLength = 0 Then Return 'dont continue if nothing

        Dim sv As SaveFileDialog = New SaveFileDialog()
        sv.Filter = "Text file |*.txt"
        sv.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        ' The dialog opens on the Desktop and suggests Frmain.itm plus .txt as the file name.
        sv.FileName = Frmain.itm + ".txt"
        If sv.ShowDialog() = DialogResult.OK Then
            IO.File.WriteAllText(sv.FileName, TxtInfo.Text)
            MsgBox("Saved succefully", , "Save")
        End If
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
End Class
