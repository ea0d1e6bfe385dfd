' Tracks which of seven rich text boxes last received a mouse press, and sends the Copy and Paste
' menu commands to that box. Each MouseDown handler sets its own flag to 1 and clears the other
' six, so at most one flag is set at a time. The two click handlers test the flags in order from
' ke1 to ke7 and act on the box paired with the first flag that is set. Until a box has been
' clicked, every flag is zero and both commands do nothing.
Partial Public NotInheritable Class SplashScreen1
    Inherits System.Windows.Forms.Form

    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox4 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox5 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox6 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox7 As System.Windows.Forms.RichTextBox
#Region "Clipboard"

    ''' <summary>
    ''' One flag per box. The pairing comes from the MouseDown handlers, not the digits: ke1 is
    ''' RichTextBox1, ke2 is RichTextBox3, ke3 is RichTextBox4, ke4 is RichTextBox5, ke5 is
    ''' RichTextBox2, ke6 is RichTextBox6 and ke7 is RichTextBox7.
    ''' </summary>
    Private ke1 As Integer
    Private ke2 As Integer
    Private ke3 As Integer
    Private ke4 As Integer
    Private ke5 As Integer
    Private ke6 As Integer
    Private ke7 As Integer
    Private Sub RichTextBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox1.MouseDown
        ' The other six flags are cleared because the handlers check the flags in order. For
        ' example, if ke1 stayed 1 after a click in RichTextBox7, Copy would still read
        ' RichTextBox1.
        ke1 = 1
        ke2 = 0
        ke3 = 0
        ke4 = 0
        ke5 = 0
        ke6 = 0
        ke7 = 0
    End Sub
    ''' <summary>
    ''' Left empty, so typing never changes the target box; only a mouse press does.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged

    End Sub
    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        ' Copies the box's whole text, not the highlighted selection.
        If ke1 = 1 Then
            Dim boxText As String = RichTextBox1.Text
            ' An empty box is skipped, so the clipboard keeps whatever it held before.
            If boxText <> "" Then My.Computer.Clipboard.SetText(boxText)
        ElseIf ke2 = 1 Then
            Dim boxText As String = RichTextBox3.Text
            If boxText <> "" Then My.Computer.Clipboard.SetText(boxText)
        ElseIf ke3 = 1 Then
            Dim boxText As String = RichTextBox4.Text
            If boxText <> "" Then My.Computer.Clipboard.SetText(boxText)
        ElseIf ke4 = 1 Then
            Dim boxText As String = RichTextBox5.Text
            If boxText <> "" Then My.Computer.Clipboard.SetText(boxText)
        ElseIf ke5 = 1 Then
            Dim boxText As String = RichTextBox2.Text
            If boxText <> "" Then My.Computer.Clipboard.SetText(boxText)
        ElseIf ke6 = 1 Then
            Dim boxText As String = RichTextBox6.Text
            If boxText <> "" Then My.Computer.Clipboard.SetText(boxText)
        ElseIf ke7 = 1 Then
            Dim boxText As String = RichTextBox7.Text
            If boxText <> "" Then My.Computer.Clipboard.SetText(boxText)
        End If
    End Sub
    ''' <summary>
    ''' RichTextBox3 sets ke2, the second flag tested, even though its name ends in 3.
    ''' </summary>
    Private Sub RichTextBox3_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox3.MouseDown
        ke1 = 0
        ke2 = 1
        ke3 = 0
        ke4 = 0
        ke5 = 0
        ke6 = 0
        ke7 = 0
    End Sub
    Private Sub RichTextBox3_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox3.TextChanged

    End Sub
    Private Sub RichTextBox4_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox4.MouseDown
        ke1 = 0
        ke2 = 0
        ke3 = 1
        ke4 = 0
        ke5 = 0
        ke6 = 0
        ke7 = 0
    End Sub
    Private Sub RichTextBox4_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox4.TextChanged

    End Sub
    Private Sub RichTextBox5_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox5.MouseDown
        ke1 = 0
        ke2 = 0
        ke3 = 0
        ke4 = 1
        ke5 = 0
        ke6 = 0
        ke7 = 0
    End Sub
    Private Sub RichTextBox5_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox5.TextChanged

    End Sub
    ''' <summary>
    ''' RichTextBox2 sets ke5, the fifth flag tested, so it comes after RichTextBox5 in the order.
    ''' </summary>
    Private Sub RichTextBox2_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox2.MouseDown
        ke1 = 0
        ke2 = 0
        ke3 = 0
        ke4 = 0
        ke5 = 1
        ke6 = 0
        ke7 = 0
    End Sub
    Private Sub RichTextBox2_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox2.TextChanged

    End Sub
    Private Sub RichTextBox6_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox6.MouseDown
        ke1 = 0
        ke2 = 0
        ke3 = 0
        ke4 = 0
        ke5 = 0
        ke6 = 1
        ke7 = 0
    End Sub
    Private Sub RichTextBox6_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox6.TextChanged

    End Sub
    Private Sub RichTextBox7_MouseDown(sender As Object, e As MouseEventArgs) Handles RichTextBox7.MouseDown
        ke1 = 0
        ke2 = 0
        ke3 = 0
        ke4 = 0
        ke5 = 0
        ke6 = 0
        ke7 = 1
    End Sub
    Private Sub RichTextBox7_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox7.TextChanged

    End Sub
    ''' <summary>
    ''' Replaces the target box's entire text with the clipboard text instead of inserting it at the
    ''' caret. If no box has been clicked, nothing changes.
    ''' </summary>
    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click
        If ke1 = 1 Then
            ' When the clipboard holds no text, GetText returns an empty string, so pasting
            ' empties the box.
            RichTextBox1.Text = My.Computer.Clipboard.GetText()
        ElseIf ke2 = 1 Then
            RichTextBox3.Text = My.Computer.Clipboard.GetText()
        ElseIf ke3 = 1 Then
            RichTextBox4.Text = My.Computer.Clipboard.GetText()
        ElseIf ke4 = 1 Then
            RichTextBox5.Text = My.Computer.Clipboard.GetText()
        ElseIf ke5 = 1 Then
            RichTextBox2.Text = My.Computer.Clipboard.GetText()
        ElseIf ke6 = 1 Then
            RichTextBox6.Text = My.Computer.Clipboard.GetText()
        ElseIf ke7 = 1 Then
            RichTextBox7.Text = My.Computer.Clipboard.GetText()
        End If
    End Sub
#End Region

End Class
