' A form whose NumericUpDown1 is held between 1 and 10 by its change handler, which shows an
' informational message when the value goes past 10; myt splits an integer into its decimal digits
' in a fixed-size array.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel

    Function myt(ByVal a As Integer)
        Dim mytt, mystl As Integer
        ' Five slots (0 to 4), but only slots 0 to 3 are ever written, so slot 4 always stays 0.
        Dim mybb(4) As Integer
        Dim a1 As String
        mybb(0) = 0
        mybb(1) = 0
        mybb(2) = 0
        mybb(3) = 0
        a1 = a.ToString
        mytt = a1.Length
        ' Starting at 3 puts the last digit in slot 3 and fills leftward; a value with five or
        ' more digits drives mystl below 0 and throws.
        mystl = 3
        For mysti As Integer = 1 To mytt
            ' Characters are read right to left; a non-digit such as '-' matches no branch and
            ' leaves mystl unchanged.
            If a1.Chars(mytt - mysti) = "0" Then
                mybb(mystl) = 0
                mystl -= 1
            ElseIf a1.Chars(mytt - mysti) = "1" Then
                mybb(mystl) = 1
                mystl -= 1
            ElseIf a1.Chars(mytt - mysti) = "2" Then
                mybb(mystl) = 2
                mystl -= 1
            ElseIf a1.Chars(mytt - mysti) = "3" Then
                mybb(mystl) = 3
                mystl -= 1
            ElseIf a1.Chars(mytt - mysti) = "4" Then
                mybb(mystl) = 4
                mystl -= 1
            ElseIf a1.Chars(mytt - mysti) = "5" Then
                mybb(mystl) = 5
                mystl -= 1
            ElseIf a1.Chars(mytt - mysti) = "6" Then
                mybb(mystl) = 6
                mystl -= 1
            ElseIf a1.Chars(mytt - mysti) = "7" Then
                mybb(mystl) = 7
                mystl -= 1
            ElseIf a1.Chars(mytt - mysti) = "8" Then
                mybb(mystl) = 8
                mystl -= 1
            ElseIf a1.Chars(mytt - mysti) = "9" Then
                mybb(mystl) = 9
                mystl -= 1
            End If
        Next
        ' For example, 57 gives {0,0,5,7,0}, returned untyped as Object.
        myt = mybb
    End Function

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' Assigning Value raises ValueChanged again, but the new value is already in range, so the
        ' handler stops there.
        If NumericUpDown1.Value < 1 Then
            NumericUpDown1.Value = 1
        ElseIf NumericUpDown1.Value > 10 Then
            NumericUpDown1.Value = 10
            MessageBox.Show("Please buy full version(www.shop.example)", "Buy", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
End Class
