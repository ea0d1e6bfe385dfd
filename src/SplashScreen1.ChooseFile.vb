' Lets the user pick a file through a dialog, shows the chosen path in TextBox8, and sets
' fileChosen to 1 once a non-empty path comes back.
Partial Public NotInheritable Class SplashScreen1
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

    ''' <summary>
    ''' Starts at 0 and becomes 1 only after a non-empty selection.
    ''' </summary>
    Dim fileChosen As Integer
    Private Sub Label28_Click_1(sender As Object, e As EventArgs) Handles Label28.Click

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            OpenFileDialog1.Title = "Select Your File"
            ' The dialog's result isn't checked; the path length below decides whether a file
            ' counts as chosen.
            OpenFileDialog1.ShowDialog()
            TextBox8.Text = OpenFileDialog1.FileName

            ' An empty path leaves fileChosen unchanged; nothing here sets it back.
            If (TextBox8.Text.Length) = 0 Then
            Else
                fileChosen = 1
            End If
        Catch ex As Exception
        End Try

    End Sub


End Class
