Partial Public NotInheritable Class SplashScreen1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the digit file named in TextBox8, checks its header and trailer digits, then decodes
    ''' four text entries and shows them on this form and in Dialog1. Each entry is two length
    ''' digits followed by four code digits per character. If any check fails, nothing happens and
    ''' no message is shown.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        'This is for decoding stufff -_-_-_-_-_-_-_-_-_-_-_-_-_-_-_-_-_-_-_-_-_-_-_-_-
        Try
            ' Decoding runs only when fileChosen is 1; any other value makes the click do nothing.
            If fileChosen = 1 Then

                ' fileText holds the whole file once. From here on the method never goes back to
                ' the file, and every position used below is an index into this text, as converted
                ' into comp.
                Dim fileText As String

                ' The whole file is read as text from the path typed in TextBox8. A missing or
                ' unreadable file throws here, and the empty Catch at the end swallows it.
                fileText = My.Computer.FileSystem.ReadAllText(TextBox8.Text)

                ' length01 is used three ways below: as the last index of comp, as the anchor for
                ' the four trailer digits, and as the value that the header's stored count has to
                ' equal.
                Dim length01 As Integer

                ' length01 is one less than the character count, so the loop below never converts
                ' the file's last character and comp(length01) stays 0. An empty file gives -1;
                ' comp is then empty and the first header read throws.
                length01 = fileText.Length - 1

                ' comp(length01) declares length01 + 1 slots, indices 0 to length01, one per
                ' character of the file.
                Dim comp(length01) As Integer

                ' Only the characters "0" to "9" set a value. Any other character, such as a line
                ' break inside the text, leaves its slot at 0 and is later read as the digit 0.
                ' Every later read relies on comp holding only 0-9.
                For i01 = 0 To length01 - 1

                    ' Example: for the text 04719, length01 is 4 and the loop covers positions 0
                    ' to 3. comp becomes 0, 4, 7, 1, 0, where the final 0 is the unconverted last
                    ' character and not the 9.
                    If fileText.Chars(i01) = "1" Then

                        ' Example: a "1" at position 3 sets comp(3) = 1, which storedLength later
                        ' counts as its hundreds digit.
                        comp(i01) = 1

                    ElseIf fileText.Chars(i01) = "0" Then

                        ' The slot already holds 0 from when comp was created, so this branch
                        ' changes nothing. It only stops the remaining comparisons for a "0"
                        ' character.
                        comp(i01) = 0

                    ElseIf fileText.Chars(i01) = "2" Then

                        comp(i01) = 2

                    ElseIf fileText.Chars(i01) = "3" Then

                        comp(i01) = 3

                    ElseIf fileText.Chars(i01) = "4" Then

                        comp(i01) = 4

                    ElseIf fileText.Chars(i01) = "5" Then

                        comp(i01) = 5

                    ElseIf fileText.Chars(i01) = "6" Then

                        comp(i01) = 6

                    ElseIf fileText.Chars(i01) = "7" Then

                        ' A "7" is accepted at position 1 of the header, which must be 6-9, but
                        ' rejected at position 0, which must be 0-5.
                        comp(i01) = 7

                    ElseIf fileText.Chars(i01) = "8" Then

                        ' An "8" as the file's second-to-last character passes the first trailer
                        ' test of 4-8, while a "9" there fails it.
                        comp(i01) = 8

                    ElseIf fileText.Chars(i01) = "9" Then

                        ' Each test looks at a single character, so a run such as "19" fills two
                        ' slots with 1 and 9. No step here builds a multi-digit number from the
                        ' text.
                        comp(i01) = 9

                    End If


                Next

                ' checkDigits(0) to checkDigits(3) are the last four converted digits, taken from
                ' the end backwards. checkDigits(4) to checkDigits(6) are digits 2, 1 and 0, also in
                ' reverse order.
                Dim checkDigits(7) As Integer

                ' Reading comp(length01 - 4) needs at least five characters in the file. A shorter
                ' file throws here and the click ends silently.
                checkDigits(0) = comp(length01 - 1)
                ' Because comp(length01) is never converted, this first trailer digit is the
                ' file's second-to-last character. The file's final character is never checked,
                ' and any character may sit there.
                checkDigits(1) = comp(length01 - 2)
                checkDigits(2) = comp(length01 - 3)
                ' Example: in a 20-character file, length01 is 19, so checkDigits(0) to
                ' checkDigits(3) come from positions 18, 17, 16 and 15, and position 19 is
                ' skipped.
                checkDigits(3) = comp(length01 - 4)
                ' Example: a file starting with the digits 2, 7, 4 gives checkDigits(6) = 2,
                ' checkDigits(5) = 7 and checkDigits(4) = 4, which pass the 0-5, 6-9 and any-digit
                ' tests.
                checkDigits(4) = comp(2)
                checkDigits(5) = comp(1)
                checkDigits(6) = comp(0)


                ' Positions 0 to 7 form a fixed header: three check digits, the three-digit stored
                ' count, then the first entry's two length digits. Code digits start right after
                ' it at position 8. Example: a header 2, 7, 4, 0, 1, 9 gives storedLength = 19,
                ' which passes only for a file of exactly 20 characters.
                Dim storedLength As Integer

                ' Digits 3, 4 and 5, read as one three-digit number, must equal the character
                ' count minus one. Example: a 120-character file needs 1, 1, 9 there. Because only
                ' three digits are used, an accepted file has at most 1000 characters.
                storedLength = 100 * comp(3) + 10 * comp(4) + comp(5)
                ' The ranges in checkDigits order are: last digit 4-8, the one before it 6-9, the third
                ' from the end 0-5, the fourth from the end any digit. At the front, digit 2 may
                ' be any digit, digit 1 must be 6-9 and digit 0 must be 0-5. VB's And evaluates
                ' every operand, so all comparisons run even after one fails; none of them can
                ' throw.
                If checkDigits(0) >= 4 And checkDigits(0) < 9 And checkDigits(1) >= 6 And checkDigits(1) < 10 And checkDigits(2) >= 0 And checkDigits(2) < 6 And checkDigits(3) >= 0 And checkDigits(3) < 10 And checkDigits(4) >= 0 And checkDigits(4) < 10 And checkDigits(5) >= 6 And checkDigits(5) < 10 And checkDigits(6) >= 0 And checkDigits(6) < 6 And storedLength = length01 Then

                    ' tens is shared by the four length calculations below. Each calculation sets
                    ' it from its own tens digit before multiplying it by 10.
                    Dim tens As Integer

                    tens = 0

                    ' The first entry's length is stored in digits 6 and 7. The tens digit is
                    ' remapped: 0-6 become 1-7, 7 becomes 1, 8 becomes 0 and 9 becomes 10. So 0
                    ' and 7 give the same tens value, and a length can run from 0 to 109. Because
                    ' comp holds only 0-9, exactly one branch always matches.
                    If comp(6) <> 8 And comp(6) <> 7 Then

                        ' Digits 0 to 6 take this branch. Example: digit 3 gives tens = 4, so with
                        ' a units digit of 2 the first entry has 42 characters.
                        tens = comp(6) + 1

                    ElseIf comp(6) = 7 Then

                        ' Example: a tens digit of 7 with a units digit of 6 gives 16 characters,
                        ' the same length that the digits 0 and 6 give.
                        tens = 1

                    ElseIf comp(6) = 8 Then

                        ' Digit 8 is the only tens digit that yields 0, so every entry shorter
                        ' than 10 characters must have 8 as its first length digit.
                        tens = 0

                    End If

                    ' tens only takes the values 0 to 7 and 10, so lengths 80 to 99 cannot be
                    ' written; the possible lengths are 0 to 79 and 100 to 109. str01 also sets
                    ' where every later entry starts, because each later offset below adds 4 *
                    ' str01.
                    Dim str01 As Integer

                    ' Examples: digits 8, 5 give 0 * 10 + 5 = 5 characters; 0, 3 give 13; 9, 9
                    ' give 109.
                    str01 = 10 * tens + comp(7)

                    ' Each character takes four digits. test01 has 4 * str01 + 1 slots, and only
                    ' the first 4 * str01 are filled. A length of 0 leaves both loops below empty.
                    Dim test01(4 * str01) As Integer

                    ' The code digits are copied into test01 from index 0. The decoding loop below
                    ' can then address each character by its own number, without adding the
                    ' starting position 8 each time.
                    For i01 = 0 To 4 * str01 - 1

                        ' The first entry's code digits start at position 8. If 8 + 4 * str01 - 1
                        ' lies past length01, this read throws and the Catch ends the click before
                        ' any control is written.
                        test01(i01) = comp(i01 + 8)

                    Next

                    ' e01 has str01 + 1 slots. Only slots 0 to str01 - 1 are filled; the last
                    ' keeps the default Char.
                    Dim e01(str01) As Char


                    ' Character i01 uses test01 slots 4 * i01 - 4 to 4 * i01 - 1. Example: the
                    ' third character reads slots 8 to 11.
                    For i01 = 1 To str01

                        ' num07 is declared inside the loop body, and a VB local declared there
                        ' keeps its value from one pass to the next. It is assigned at once on
                        ' every pass, so no earlier code carries over.
                        Dim num07 As Integer

                        ' Four consecutive digits form one code from 0 to 9999, most significant
                        ' digit first. Example: digits 0, 5, 7, 5 give 575.
                        num07 = 1000 * test01(4 * i01 - 3 - 1) + 100 * test01(4 * i01 - 2 - 1) + 10 * test01(4 * i01 - 1 - 1) + test01(4 * i01 - 1)

                        ' Codes map in bands of 20, so code \ 20 picks the character. 0-339 covers
                        ' seventeen symbols, ending with a space. 360-559 covers the digits 0-9,
                        ' 560-1079 covers a-z and 1080-1599 covers A-Z. Example: 575 falls in
                        ' 560-579 and gives "a"; 1234 falls in 1220-1239 and gives "H". Codes from
                        ' 1600 up match no band and leave the slot at its default Char.
                        If num07 >= 0 And num07 < 20 Then

                            ' Four non-digit characters in a row are read by comp as 0, 0, 0, 0,
                            ' which gives code 0 and therefore "!".
                            e01(i01 - 1) = "!"

                        ElseIf num07 >= 20 And num07 < 40 Then

                            e01(i01 - 1) = "@"

                        ElseIf num07 >= 40 And num07 < 60 Then

                            e01(i01 - 1) = "#"

                        ElseIf num07 >= 60 And num07 < 80 Then

                            e01(i01 - 1) = "$"

                        ElseIf num07 >= 80 And num07 < 100 Then

                            e01(i01 - 1) = "%"

                        ElseIf num07 >= 100 And num07 < 120 Then

                            e01(i01 - 1) = "^"

                        ElseIf num07 >= 120 And num07 < 140 Then

                            e01(i01 - 1) = "*"

                        ElseIf num07 >= 140 And num07 < 160 Then

                            e01(i01 - 1) = "("

                        ElseIf num07 >= 160 And num07 < 180 Then

                            e01(i01 - 1) = ")"

                        ElseIf num07 >= 180 And num07 < 200 Then

                            ' Any code inside a band gives the same character, so 0180 and 0199
                            ' both give "{". Each character has twenty possible four-digit codes.
                            e01(i01 - 1) = "{"

                        ElseIf num07 >= 200 And num07 < 220 Then

                            e01(i01 - 1) = "}"

                        ElseIf num07 >= 220 And num07 < 240 Then

                            e01(i01 - 1) = "["

                        ElseIf num07 >= 240 And num07 < 260 Then

                            e01(i01 - 1) = "]"

                        ElseIf num07 >= 260 And num07 < 280 Then

                            e01(i01 - 1) = "?"

                        ElseIf num07 >= 280 And num07 < 300 Then

                            e01(i01 - 1) = "/"

                        ElseIf num07 >= 300 And num07 < 320 Then

                            ' The backslash is the sixteenth symbol band, 300 to 319. The band
                            ' after it gives the space.
                            e01(i01 - 1) = "\"

                        ElseIf num07 >= 320 And num07 < 340 Then

                            ' Example: the digits 0, 3, 2, 5 give 325 and decode to a space, the
                            ' last of the seventeen symbol bands.
                            e01(i01 - 1) = " "

                        ElseIf num07 >= 360 And num07 < 380 Then

                            ' Digit characters follow a fixed rule: code 360 + 20 * d starts the
                            ' band for digit d. Example: 440 gives "4".
                            e01(i01 - 1) = "0"

                        ElseIf num07 >= 380 And num07 < 400 Then

                            e01(i01 - 1) = "1"

                        ElseIf num07 >= 400 And num07 < 420 Then

                            e01(i01 - 1) = "2"

                        ElseIf num07 >= 420 And num07 < 440 Then

                            e01(i01 - 1) = "3"

                        ElseIf num07 >= 440 And num07 < 460 Then

                            e01(i01 - 1) = "4"

                        ElseIf num07 >= 460 And num07 < 480 Then

                            e01(i01 - 1) = "5"

                        ElseIf num07 >= 480 And num07 < 500 Then

                            e01(i01 - 1) = "6"

                        ElseIf num07 >= 500 And num07 < 520 Then

                            e01(i01 - 1) = "7"

                        ElseIf num07 >= 520 And num07 < 540 Then

                            e01(i01 - 1) = "8"

                        ElseIf num07 >= 540 And num07 < 560 Then

                            ' Example: 0555 gives "9", the last digit band before the lowercase
                            ' letters begin at 560.
                            e01(i01 - 1) = "9"

                        ElseIf num07 >= 560 And num07 < 580 Then

                            ' Lowercase letters follow the same rule: letter number k, counting
                            ' "a" as 0, starts at 560 + 20 * k. Example: "m" is k = 12 and starts
                            ' at 800.
                            e01(i01 - 1) = "a"

                        ElseIf num07 >= 580 And num07 < 600 Then

                            e01(i01 - 1) = "b"

                        ElseIf num07 >= 600 And num07 < 620 Then

                            e01(i01 - 1) = "c"

                        ElseIf num07 >= 620 And num07 < 640 Then

                            e01(i01 - 1) = "d"

                        ElseIf num07 >= 640 And num07 < 660 Then

                            e01(i01 - 1) = "e"

                        ElseIf num07 >= 660 And num07 < 680 Then

                            e01(i01 - 1) = "f"

                        ElseIf num07 >= 680 And num07 < 700 Then

                            e01(i01 - 1) = "g"

                        ElseIf num07 >= 700 And num07 < 720 Then

                            e01(i01 - 1) = "h"

                        ElseIf num07 >= 720 And num07 < 740 Then

                            e01(i01 - 1) = "i"

                        ElseIf num07 >= 740 And num07 < 760 Then

                            e01(i01 - 1) = "j"

                        ElseIf num07 >= 760 And num07 < 780 Then

                            e01(i01 - 1) = "k"

                        ElseIf num07 >= 780 And num07 < 800 Then

                            e01(i01 - 1) = "l"

                        ElseIf num07 >= 800 And num07 < 820 Then

                            e01(i01 - 1) = "m"

                        ElseIf num07 >= 820 And num07 < 840 Then

                            e01(i01 - 1) = "n"

                        ElseIf num07 >= 840 And num07 < 860 Then

                            e01(i01 - 1) = "o"

                        ElseIf num07 >= 860 And num07 < 880 Then

                            e01(i01 - 1) = "p"

                        ElseIf num07 >= 880 And num07 < 900 Then

                            e01(i01 - 1) = "q"

                        ElseIf num07 >= 900 And num07 < 920 Then

                            e01(i01 - 1) = "r"

                        ElseIf num07 >= 920 And num07 < 940 Then

                            e01(i01 - 1) = "s"

                        ElseIf num07 >= 940 And num07 < 960 Then

                            e01(i01 - 1) = "t"

                        ElseIf num07 >= 960 And num07 < 980 Then

                            e01(i01 - 1) = "u"

                        ElseIf num07 >= 980 And num07 < 1000 Then

                            e01(i01 - 1) = "v"

                        ElseIf num07 >= 1000 And num07 < 1020 Then

                            ' At 1000 the code's thousands digit becomes 1, and "w" is the first
                            ' band that needs it. Every band before this one has a leading 0.
                            e01(i01 - 1) = "w"

                        ElseIf num07 >= 1020 And num07 < 1040 Then

                            e01(i01 - 1) = "x"

                        ElseIf num07 >= 1040 And num07 < 1060 Then

                            e01(i01 - 1) = "y"

                        ElseIf num07 >= 1060 And num07 < 1080 Then

                            e01(i01 - 1) = "z"

                        ElseIf num07 >= 1080 And num07 < 1100 Then

                            ' Each uppercase band lies exactly 520 above the lowercase band for
                            ' the same letter. Example: "h" starts at 700 and "H" at 1220.
                            e01(i01 - 1) = "A"

                        ElseIf num07 >= 1100 And num07 < 1120 Then

                            e01(i01 - 1) = "B"

                        ElseIf num07 >= 1120 And num07 < 1140 Then

                            e01(i01 - 1) = "C"

                        ElseIf num07 >= 1140 And num07 < 1160 Then

                            e01(i01 - 1) = "D"

                        ElseIf num07 >= 1160 And num07 < 1180 Then

                            e01(i01 - 1) = "E"

                        ElseIf num07 >= 1180 And num07 < 1200 Then

                            e01(i01 - 1) = "F"

                        ElseIf num07 >= 1200 And num07 < 1220 Then

                            e01(i01 - 1) = "G"

                        ElseIf num07 >= 1220 And num07 < 1240 Then

                            e01(i01 - 1) = "H"

                        ElseIf num07 >= 1240 And num07 < 1260 Then

                            e01(i01 - 1) = "I"

                        ElseIf num07 >= 1260 And num07 < 1280 Then

                            e01(i01 - 1) = "J"

                        ElseIf num07 >= 1280 And num07 < 1300 Then

                            e01(i01 - 1) = "K"

                        ElseIf num07 >= 1300 And num07 < 1320 Then

                            e01(i01 - 1) = "L"

                        ElseIf num07 >= 1320 And num07 < 1340 Then

                            e01(i01 - 1) = "M"

                        ElseIf num07 >= 1340 And num07 < 1360 Then

                            e01(i01 - 1) = "N"

                        ElseIf num07 >= 1360 And num07 < 1380 Then

                            e01(i01 - 1) = "O"

                        ElseIf num07 >= 1380 And num07 < 1400 Then

                            e01(i01 - 1) = "P"

                        ElseIf num07 >= 1400 And num07 < 1420 Then

                            e01(i01 - 1) = "Q"

                        ElseIf num07 >= 1420 And num07 < 1440 Then

                            e01(i01 - 1) = "R"

                        ElseIf num07 >= 1440 And num07 < 1460 Then

                            e01(i01 - 1) = "S"

                        ElseIf num07 >= 1460 And num07 < 1480 Then

                            e01(i01 - 1) = "T"

                        ElseIf num07 >= 1480 And num07 < 1500 Then

                            e01(i01 - 1) = "U"

                        ElseIf num07 >= 1500 And num07 < 1520 Then

                            e01(i01 - 1) = "V"

                        ElseIf num07 >= 1520 And num07 < 1540 Then

                            e01(i01 - 1) = "W"

                        ElseIf num07 >= 1540 And num07 < 1560 Then

                            e01(i01 - 1) = "X"

                        ElseIf num07 >= 1560 And num07 < 1580 Then

                            e01(i01 - 1) = "Y"

                        ElseIf num07 >= 1580 And num07 < 1600 Then

                            ' Only 1600 of the 10000 possible four-digit codes land in a band of
                            ' this chain. Any code whose thousands digit is 2 or more yields no
                            ' character.
                            e01(i01 - 1) = "Z"

                        End If

                        ' Only this first entry maps 340-359, to a line feed, so it can hold
                        ' several lines in the RichTextBox controls. The chain above has no branch
                        ' for that band, so this test never overwrites a character set there. In
                        ' the other three entries those codes match nothing.
                        If num07 >= 340 And num07 < 360 Then

                            ' Example: the digits 0, 3, 4, 5 give 345, which the chain left unset,
                            ' so this slot becomes a line feed. It is a single character, not a
                            ' carriage return and line feed pair.
                            e01(i01 - 1) = vbLf

                        End If

                    Next

                    ' Example: with str01 = 5, the first entry's code digits fill positions 8 to
                    ' 27. Positions 28 and 29 are skipped, and the second length is read next.
                    tens = 0

                    ' The second entry's length digits are at 10 + 4 * str01 and 11 + 4 * str01.
                    ' The two digits right after the first entry's code digits, at 8 + 4 * str01
                    ' and 9 + 4 * str01, are never read. The tens digit uses the same remap as the
                    ' first entry.
                    If comp(10 + str01 * 4) <> 8 And comp(10 + str01 * 4) <> 7 Then

                        ' The remap is the same as for the first entry. A 0 digit here gives tens
                        ' = 1, and a 6 gives tens = 7.
                        tens = comp(10 + str01 * 4) + 1

                    ElseIf comp(10 + str01 * 4) = 7 Then

                        ' Example: the digits 7 and 3 for the second length give 1 * 10 + 3 = 13
                        ' characters.
                        tens = 1

                    ElseIf comp(10 + str01 * 4) = 8 Then

                        ' As before, 8 is the only tens digit that allows a second entry shorter
                        ' than 10 characters.
                        tens = 0

                    End If


                    ' str02 moves the third and fourth entries further along, by 4 * str02
                    ' positions each.
                    Dim str02 As Integer

                    ' Example: with str01 = 5, the length digits sit at positions 30 and 31 and
                    ' the code digits start at 32.
                    str02 = 10 * tens + comp(11 + str01 * 4)

                    ' As with test01, the array has one slot more than the 4 * str02 digits copied
                    ' into it.
                    Dim test02(4 * str02) As Integer

                    ' Example: with str01 = 5 and str02 = 2, this loop copies positions 32 to 39
                    ' into test02(0) to test02(7).
                    For i02 = 0 To 4 * str02 - 1

                        ' An entry that runs past length01 throws here, and nothing decoded so far
                        ' is shown.
                        test02(i02) = comp(i02 + 12 + str01 * 4)

                    Next

                    ' ff02 is the only decoded array shown twice: in TextBox9 on this form and in
                    ' TextBox4 of Dialog1.
                    Dim ff02(str02) As Char


                    ' The counter runs from 1, so character i02 is stored at ff02(i02 - 1) and
                    ' built from test02 slots 4 * i02 - 4 to 4 * i02 - 1.
                    For i02 = 1 To str02

                        Dim num02 As Integer

                        ' This uses the same four-digit code and band table as the first entry,
                        ' except that 340-359 has no branch here and leaves the slot at its
                        ' default Char.
                        num02 = 1000 * test02(4 * i02 - 3 - 1) + 100 * test02(4 * i02 - 2 - 1) + 10 * test02(4 * i02 - 1 - 1) + test02(4 * i02 - 1)

                        ' Example: the digits 1, 1, 3, 0 give 1130, which lies in 1120-1139, so
                        ' the character is "C".
                        If num02 >= 0 And num02 < 20 Then

                            ff02(i02 - 1) = "!"

                        ElseIf num02 >= 20 And num02 < 40 Then

                            ff02(i02 - 1) = "@"

                        ElseIf num02 >= 40 And num02 < 60 Then

                            ff02(i02 - 1) = "#"

                        ElseIf num02 >= 60 And num02 < 80 Then

                            ff02(i02 - 1) = "$"

                        ElseIf num02 >= 80 And num02 < 100 Then

                            ff02(i02 - 1) = "%"

                        ElseIf num02 >= 100 And num02 < 120 Then

                            ff02(i02 - 1) = "^"

                        ElseIf num02 >= 120 And num02 < 140 Then

                            ff02(i02 - 1) = "*"

                        ElseIf num02 >= 140 And num02 < 160 Then

                            ff02(i02 - 1) = "("

                        ElseIf num02 >= 160 And num02 < 180 Then

                            ff02(i02 - 1) = ")"

                        ElseIf num02 >= 180 And num02 < 200 Then

                            ff02(i02 - 1) = "{"

                        ElseIf num02 >= 200 And num02 < 220 Then

                            ff02(i02 - 1) = "}"

                        ElseIf num02 >= 220 And num02 < 240 Then

                            ff02(i02 - 1) = "["

                        ElseIf num02 >= 240 And num02 < 260 Then

                            ff02(i02 - 1) = "]"

                        ElseIf num02 >= 260 And num02 < 280 Then

                            ff02(i02 - 1) = "?"

                        ElseIf num02 >= 280 And num02 < 300 Then

                            ff02(i02 - 1) = "/"

                        ElseIf num02 >= 300 And num02 < 320 Then

                            ff02(i02 - 1) = "\"

                        ElseIf num02 >= 320 And num02 < 340 Then

                            ' A space in this entry is any code from 320 to 339, such as 0330.
                            ff02(i02 - 1) = " "

                        ElseIf num02 >= 360 And num02 < 380 Then

                            ff02(i02 - 1) = "0"

                        ElseIf num02 >= 380 And num02 < 400 Then

                            ff02(i02 - 1) = "1"

                        ElseIf num02 >= 400 And num02 < 420 Then

                            ff02(i02 - 1) = "2"

                        ElseIf num02 >= 420 And num02 < 440 Then

                            ff02(i02 - 1) = "3"

                        ElseIf num02 >= 440 And num02 < 460 Then

                            ff02(i02 - 1) = "4"

                        ElseIf num02 >= 460 And num02 < 480 Then

                            ff02(i02 - 1) = "5"

                        ElseIf num02 >= 480 And num02 < 500 Then

                            ff02(i02 - 1) = "6"

                        ElseIf num02 >= 500 And num02 < 520 Then

                            ff02(i02 - 1) = "7"

                        ElseIf num02 >= 520 And num02 < 540 Then

                            ff02(i02 - 1) = "8"

                        ElseIf num02 >= 540 And num02 < 560 Then

                            ff02(i02 - 1) = "9"

                        ElseIf num02 >= 560 And num02 < 580 Then

                            ' The letter bands match the first entry exactly, so the same four
                            ' digits give the same letter in any of the four entries. Only 340-359
                            ' differs between them.
                            ff02(i02 - 1) = "a"

                        ElseIf num02 >= 580 And num02 < 600 Then

                            ff02(i02 - 1) = "b"

                        ElseIf num02 >= 600 And num02 < 620 Then

                            ff02(i02 - 1) = "c"

                        ElseIf num02 >= 620 And num02 < 640 Then

                            ff02(i02 - 1) = "d"

                        ElseIf num02 >= 640 And num02 < 660 Then

                            ff02(i02 - 1) = "e"

                        ElseIf num02 >= 660 And num02 < 680 Then

                            ff02(i02 - 1) = "f"

                        ElseIf num02 >= 680 And num02 < 700 Then

                            ff02(i02 - 1) = "g"

                        ElseIf num02 >= 700 And num02 < 720 Then

                            ff02(i02 - 1) = "h"

                        ElseIf num02 >= 720 And num02 < 740 Then

                            ff02(i02 - 1) = "i"

                        ElseIf num02 >= 740 And num02 < 760 Then

                            ff02(i02 - 1) = "j"

                        ElseIf num02 >= 760 And num02 < 780 Then

                            ff02(i02 - 1) = "k"

                        ElseIf num02 >= 780 And num02 < 800 Then

                            ff02(i02 - 1) = "l"

                        ElseIf num02 >= 800 And num02 < 820 Then

                            ff02(i02 - 1) = "m"

                        ElseIf num02 >= 820 And num02 < 840 Then

                            ff02(i02 - 1) = "n"

                        ElseIf num02 >= 840 And num02 < 860 Then

                            ff02(i02 - 1) = "o"

                        ElseIf num02 >= 860 And num02 < 880 Then

                            ff02(i02 - 1) = "p"

                        ElseIf num02 >= 880 And num02 < 900 Then

                            ff02(i02 - 1) = "q"

                        ElseIf num02 >= 900 And num02 < 920 Then

                            ff02(i02 - 1) = "r"

                        ElseIf num02 >= 920 And num02 < 940 Then

                            ff02(i02 - 1) = "s"

                        ElseIf num02 >= 940 And num02 < 960 Then

                            ff02(i02 - 1) = "t"

                        ElseIf num02 >= 960 And num02 < 980 Then

                            ff02(i02 - 1) = "u"

                        ElseIf num02 >= 980 And num02 < 1000 Then

                            ff02(i02 - 1) = "v"

                        ElseIf num02 >= 1000 And num02 < 1020 Then

                            ff02(i02 - 1) = "w"

                        ElseIf num02 >= 1020 And num02 < 1040 Then

                            ff02(i02 - 1) = "x"

                        ElseIf num02 >= 1040 And num02 < 1060 Then

                            ff02(i02 - 1) = "y"

                        ElseIf num02 >= 1060 And num02 < 1080 Then

                            ff02(i02 - 1) = "z"

                        ElseIf num02 >= 1080 And num02 < 1100 Then

                            ff02(i02 - 1) = "A"

                        ElseIf num02 >= 1100 And num02 < 1120 Then

                            ff02(i02 - 1) = "B"

                        ElseIf num02 >= 1120 And num02 < 1140 Then

                            ff02(i02 - 1) = "C"

                        ElseIf num02 >= 1140 And num02 < 1160 Then

                            ff02(i02 - 1) = "D"

                        ElseIf num02 >= 1160 And num02 < 1180 Then

                            ff02(i02 - 1) = "E"

                        ElseIf num02 >= 1180 And num02 < 1200 Then

                            ff02(i02 - 1) = "F"

                        ElseIf num02 >= 1200 And num02 < 1220 Then

                            ff02(i02 - 1) = "G"

                        ElseIf num02 >= 1220 And num02 < 1240 Then

                            ff02(i02 - 1) = "H"

                        ElseIf num02 >= 1240 And num02 < 1260 Then

                            ff02(i02 - 1) = "I"

                        ElseIf num02 >= 1260 And num02 < 1280 Then

                            ff02(i02 - 1) = "J"

                        ElseIf num02 >= 1280 And num02 < 1300 Then

                            ff02(i02 - 1) = "K"

                        ElseIf num02 >= 1300 And num02 < 1320 Then

                            ff02(i02 - 1) = "L"

                        ElseIf num02 >= 1320 And num02 < 1340 Then

                            ff02(i02 - 1) = "M"

                        ElseIf num02 >= 1340 And num02 < 1360 Then

                            ff02(i02 - 1) = "N"

                        ElseIf num02 >= 1360 And num02 < 1380 Then

                            ff02(i02 - 1) = "O"

                        ElseIf num02 >= 1380 And num02 < 1400 Then

                            ff02(i02 - 1) = "P"

                        ElseIf num02 >= 1400 And num02 < 1420 Then

                            ff02(i02 - 1) = "Q"

                        ElseIf num02 >= 1420 And num02 < 1440 Then

                            ff02(i02 - 1) = "R"

                        ElseIf num02 >= 1440 And num02 < 1460 Then

                            ff02(i02 - 1) = "S"

                        ElseIf num02 >= 1460 And num02 < 1480 Then

                            ff02(i02 - 1) = "T"

                        ElseIf num02 >= 1480 And num02 < 1500 Then

                            ff02(i02 - 1) = "U"

                        ElseIf num02 >= 1500 And num02 < 1520 Then

                            ff02(i02 - 1) = "V"

                        ElseIf num02 >= 1520 And num02 < 1540 Then

                            ff02(i02 - 1) = "W"

                        ElseIf num02 >= 1540 And num02 < 1560 Then

                            ff02(i02 - 1) = "X"

                        ElseIf num02 >= 1560 And num02 < 1580 Then

                            ff02(i02 - 1) = "Y"

                        ElseIf num02 >= 1580 And num02 < 1600 Then

                            ' 1599 is the highest code that still gives a character in this entry.
                            ff02(i02 - 1) = "Z"

                        End If

                    Next

                    ' Example: with lengths 5 and 2, the second entry's code digits end at
                    ' position 39. Positions 40 and 41 are skipped before the third length is
                    ' read.
                    tens = 0

                    ' The third entry's length digits are at 14 + 4 * (str01 + str02). Again, the
                    ' two digits directly after the previous entry's code digits are not read.
                    If comp(14 + str01 * 4 + str02 * 4) <> 8 And comp(14 + str01 * 4 + str02 * 4) <> 7 Then

                        ' Example: the digits 2 and 5 for the third length give 3 * 10 + 5 = 35
                        ' characters, which take 140 code digits.
                        tens = comp(14 + str01 * 4 + str02 * 4) + 1

                    ElseIf comp(14 + str01 * 4 + str02 * 4) = 7 Then

                        tens = 1

                    ElseIf comp(14 + str01 * 4 + str02 * 4) = 8 Then

                        tens = 0

                    End If


                    ' str03 feeds the fourth entry's offsets, adding 4 * str03 to each of them.
                    Dim str03 As Integer

                    ' Example: str01 = 5 and str02 = 2 put the length digits at positions 42 and
                    ' 43 and the code digits from 44.
                    str03 = 10 * tens + comp(15 + str01 * 4 + str02 * 4)

                    Dim test03(4 * str03) As Integer

                    ' Example: with lengths 5, 2 and 3, this loop copies positions 44 to 55 into
                    ' test03(0) to test03(11).
                    For i03 = 0 To 4 * str03 - 1

                        ' The code digits start at 16 + 4 * (str01 + str02). A read past length01
                        ' throws, as in the earlier entries.
                        test03(i03) = comp(i03 + 16 + str01 * 4 + str02 * 4)

                    Next

                    ' gg03 is shown only in Dialog1's TextBox1. Nothing on this form receives the
                    ' third entry.
                    Dim gg03(str03) As Char


                    ' With str03 = 0 this loop does not run, and gg03 holds only its single
                    ' default slot.
                    For i03 = 1 To str03

                        Dim num03 As Integer

                        ' Decoding is the same as for the second entry, with no line-feed band.
                        num03 = 1000 * test03(4 * i03 - 3 - 1) + 100 * test03(4 * i03 - 2 - 1) + 10 * test03(4 * i03 - 1 - 1) + test03(4 * i03 - 1)

                        ' Example: the digits 0, 7, 0, 5 give 705, which lies in 700-719, so the
                        ' character is "h".
                        If num03 >= 0 And num03 < 20 Then

                            gg03(i03 - 1) = "!"

                        ElseIf num03 >= 20 And num03 < 40 Then

                            gg03(i03 - 1) = "@"

                        ElseIf num03 >= 40 And num03 < 60 Then

                            gg03(i03 - 1) = "#"

                        ElseIf num03 >= 60 And num03 < 80 Then

                            gg03(i03 - 1) = "$"

                        ElseIf num03 >= 80 And num03 < 100 Then

                            gg03(i03 - 1) = "%"

                        ElseIf num03 >= 100 And num03 < 120 Then

                            gg03(i03 - 1) = "^"

                        ElseIf num03 >= 120 And num03 < 140 Then

                            gg03(i03 - 1) = "*"

                        ElseIf num03 >= 140 And num03 < 160 Then

                            gg03(i03 - 1) = "("

                        ElseIf num03 >= 160 And num03 < 180 Then

                            gg03(i03 - 1) = ")"

                        ElseIf num03 >= 180 And num03 < 200 Then

                            gg03(i03 - 1) = "{"

                        ElseIf num03 >= 200 And num03 < 220 Then

                            gg03(i03 - 1) = "}"

                        ElseIf num03 >= 220 And num03 < 240 Then

                            gg03(i03 - 1) = "["

                        ElseIf num03 >= 240 And num03 < 260 Then

                            gg03(i03 - 1) = "]"

                        ElseIf num03 >= 260 And num03 < 280 Then

                            gg03(i03 - 1) = "?"

                        ElseIf num03 >= 280 And num03 < 300 Then

                            gg03(i03 - 1) = "/"

                        ElseIf num03 >= 300 And num03 < 320 Then

                            gg03(i03 - 1) = "\"

                        ElseIf num03 >= 320 And num03 < 340 Then

                            gg03(i03 - 1) = " "

                        ElseIf num03 >= 360 And num03 < 380 Then

                            gg03(i03 - 1) = "0"

                        ElseIf num03 >= 380 And num03 < 400 Then

                            gg03(i03 - 1) = "1"

                        ElseIf num03 >= 400 And num03 < 420 Then

                            gg03(i03 - 1) = "2"

                        ElseIf num03 >= 420 And num03 < 440 Then

                            gg03(i03 - 1) = "3"

                        ElseIf num03 >= 440 And num03 < 460 Then

                            gg03(i03 - 1) = "4"

                        ElseIf num03 >= 460 And num03 < 480 Then

                            gg03(i03 - 1) = "5"

                        ElseIf num03 >= 480 And num03 < 500 Then

                            gg03(i03 - 1) = "6"

                        ElseIf num03 >= 500 And num03 < 520 Then

                            gg03(i03 - 1) = "7"

                        ElseIf num03 >= 520 And num03 < 540 Then

                            gg03(i03 - 1) = "8"

                        ElseIf num03 >= 540 And num03 < 560 Then

                            gg03(i03 - 1) = "9"

                        ElseIf num03 >= 560 And num03 < 580 Then

                            gg03(i03 - 1) = "a"

                        ElseIf num03 >= 580 And num03 < 600 Then

                            gg03(i03 - 1) = "b"

                        ElseIf num03 >= 600 And num03 < 620 Then

                            gg03(i03 - 1) = "c"

                        ElseIf num03 >= 620 And num03 < 640 Then

                            gg03(i03 - 1) = "d"

                        ElseIf num03 >= 640 And num03 < 660 Then

                            gg03(i03 - 1) = "e"

                        ElseIf num03 >= 660 And num03 < 680 Then

                            gg03(i03 - 1) = "f"

                        ElseIf num03 >= 680 And num03 < 700 Then

                            gg03(i03 - 1) = "g"

                        ElseIf num03 >= 700 And num03 < 720 Then

                            gg03(i03 - 1) = "h"

                        ElseIf num03 >= 720 And num03 < 740 Then

                            gg03(i03 - 1) = "i"

                        ElseIf num03 >= 740 And num03 < 760 Then

                            gg03(i03 - 1) = "j"

                        ElseIf num03 >= 760 And num03 < 780 Then

                            gg03(i03 - 1) = "k"

                        ElseIf num03 >= 780 And num03 < 800 Then

                            gg03(i03 - 1) = "l"

                        ElseIf num03 >= 800 And num03 < 820 Then

                            gg03(i03 - 1) = "m"

                        ElseIf num03 >= 820 And num03 < 840 Then

                            gg03(i03 - 1) = "n"

                        ElseIf num03 >= 840 And num03 < 860 Then

                            gg03(i03 - 1) = "o"

                        ElseIf num03 >= 860 And num03 < 880 Then

                            gg03(i03 - 1) = "p"

                        ElseIf num03 >= 880 And num03 < 900 Then

                            gg03(i03 - 1) = "q"

                        ElseIf num03 >= 900 And num03 < 920 Then

                            gg03(i03 - 1) = "r"

                        ElseIf num03 >= 920 And num03 < 940 Then

                            gg03(i03 - 1) = "s"

                        ElseIf num03 >= 940 And num03 < 960 Then

                            gg03(i03 - 1) = "t"

                        ElseIf num03 >= 960 And num03 < 980 Then

                            gg03(i03 - 1) = "u"

                        ElseIf num03 >= 980 And num03 < 1000 Then

                            gg03(i03 - 1) = "v"

                        ElseIf num03 >= 1000 And num03 < 1020 Then

                            gg03(i03 - 1) = "w"

                        ElseIf num03 >= 1020 And num03 < 1040 Then

                            gg03(i03 - 1) = "x"

                        ElseIf num03 >= 1040 And num03 < 1060 Then

                            gg03(i03 - 1) = "y"

                        ElseIf num03 >= 1060 And num03 < 1080 Then

                            gg03(i03 - 1) = "z"

                        ElseIf num03 >= 1080 And num03 < 1100 Then

                            ' Example: the digits 1, 0, 9, 0 give 1090 and decode to "A".
                            gg03(i03 - 1) = "A"

                        ElseIf num03 >= 1100 And num03 < 1120 Then

                            gg03(i03 - 1) = "B"

                        ElseIf num03 >= 1120 And num03 < 1140 Then

                            gg03(i03 - 1) = "C"

                        ElseIf num03 >= 1140 And num03 < 1160 Then

                            gg03(i03 - 1) = "D"

                        ElseIf num03 >= 1160 And num03 < 1180 Then

                            gg03(i03 - 1) = "E"

                        ElseIf num03 >= 1180 And num03 < 1200 Then

                            gg03(i03 - 1) = "F"

                        ElseIf num03 >= 1200 And num03 < 1220 Then

                            gg03(i03 - 1) = "G"

                        ElseIf num03 >= 1220 And num03 < 1240 Then

                            gg03(i03 - 1) = "H"

                        ElseIf num03 >= 1240 And num03 < 1260 Then

                            gg03(i03 - 1) = "I"

                        ElseIf num03 >= 1260 And num03 < 1280 Then

                            gg03(i03 - 1) = "J"

                        ElseIf num03 >= 1280 And num03 < 1300 Then

                            gg03(i03 - 1) = "K"

                        ElseIf num03 >= 1300 And num03 < 1320 Then

                            gg03(i03 - 1) = "L"

                        ElseIf num03 >= 1320 And num03 < 1340 Then

                            gg03(i03 - 1) = "M"

                        ElseIf num03 >= 1340 And num03 < 1360 Then

                            gg03(i03 - 1) = "N"

                        ElseIf num03 >= 1360 And num03 < 1380 Then

                            gg03(i03 - 1) = "O"

                        ElseIf num03 >= 1380 And num03 < 1400 Then

                            gg03(i03 - 1) = "P"

                        ElseIf num03 >= 1400 And num03 < 1420 Then

                            gg03(i03 - 1) = "Q"

                        ElseIf num03 >= 1420 And num03 < 1440 Then

                            gg03(i03 - 1) = "R"

                        ElseIf num03 >= 1440 And num03 < 1460 Then

                            gg03(i03 - 1) = "S"

                        ElseIf num03 >= 1460 And num03 < 1480 Then

                            gg03(i03 - 1) = "T"

                        ElseIf num03 >= 1480 And num03 < 1500 Then

                            gg03(i03 - 1) = "U"

                        ElseIf num03 >= 1500 And num03 < 1520 Then

                            gg03(i03 - 1) = "V"

                        ElseIf num03 >= 1520 And num03 < 1540 Then

                            gg03(i03 - 1) = "W"

                        ElseIf num03 >= 1540 And num03 < 1560 Then

                            gg03(i03 - 1) = "X"

                        ElseIf num03 >= 1560 And num03 < 1580 Then

                            gg03(i03 - 1) = "Y"

                        ElseIf num03 >= 1580 And num03 < 1600 Then

                            gg03(i03 - 1) = "Z"

                        End If

                    Next


                    ' Example: with lengths 5, 2 and 3, the third entry's code digits end at
                    ' position 55, and positions 56 and 57 are not read.
                    tens = 0

                    ' The fourth entry's length digits are at 18 + 4 * (str01 + str02 + str03),
                    ' and its code digits start at 20 + 4 * (str01 + str02 + str03). Example: with
                    ' lengths 5, 2 and 3, the length digits sit at 58 and 59 and the code digits
                    ' start at 60.
                    If comp(18 + str01 * 4 + str02 * 4 + str03 * 4) <> 8 And comp(18 + str01 * 4 + str02 * 4 + str03 * 4) <> 7 Then

                        ' Example: the digits 9 and 9 give (9 + 1) * 10 + 9 = 109, the largest
                        ' length, which needs 436 code digits.
                        tens = comp(18 + str01 * 4 + str02 * 4 + str03 * 4) + 1

                    ElseIf comp(18 + str01 * 4 + str02 * 4 + str03 * 4) = 7 Then

                        ' Example: the digits 7 and 0 give a fourth entry of 1 * 10 + 0 = 10
                        ' characters.
                        tens = 1

                    ElseIf comp(18 + str01 * 4 + str02 * 4 + str03 * 4) = 8 Then

                        ' In the smallest file that decodes, 20 characters with all four lengths
                        ' 0, this tens digit sits at position 18, which is also the first trailer
                        ' digit. It must be 8 to pass both the 4-8 test and give a length below
                        ' 10. Position 19 is the unconverted last character, so it always reads as
                        ' 0.
                        tens = 0

                    End If

                    ' str04 is the last length. No entry follows, so it moves no further offsets.
                    Dim str04 As Integer

                    ' Example: the digits 8 and 4 at the length positions give 0 * 10 + 4 = 4
                    ' characters, so the fourth entry takes 16 code digits.
                    str04 = 10 * tens + comp(19 + str01 * 4 + str02 * 4 + str03 * 4)

                    ' Index 0 of test04 corresponds to file position 20 + 4 * (str01 + str02 +
                    ' str03).
                    Dim test04(4 * str04) As Integer

                    ' Example: with lengths 5, 2, 3 and 4, this copies positions 60 to 75. That
                    ' succeeds only if length01 is at least 75, meaning the file has at least 76
                    ' characters.
                    For i04 = 0 To 4 * str04 - 1

                        ' This is the last read from comp. Everything after it works only on the
                        ' per-entry arrays and the controls.
                        test04(i04) = comp(i04 + 20 + str01 * 4 + str02 * 4 + str03 * 4)

                    Next

                    ' hh04 has str04 + 1 slots; only the first str04 are filled.
                    Dim hh04(str04) As Char

                    ' Example: with str04 = 4, the passes read test04 slots 0-3, 4-7, 8-11 and
                    ' 12-15.
                    For i04 = 1 To str04

                        Dim num04 As Integer

                        ' Decoding is the same as for the second and third entries.
                        num04 = 1000 * test04(4 * i04 - 3 - 1) + 100 * test04(4 * i04 - 2 - 1) + 10 * test04(4 * i04 - 1 - 1) + test04(4 * i04 - 1)

                        ' Example: the digits 1, 5, 9, 0 give 1590, which lies in 1580-1599, so
                        ' the character is "Z".
                        If num04 >= 0 And num04 < 20 Then

                            hh04(i04 - 1) = "!"

                        ElseIf num04 >= 20 And num04 < 40 Then

                            hh04(i04 - 1) = "@"

                        ElseIf num04 >= 40 And num04 < 60 Then

                            hh04(i04 - 1) = "#"

                        ElseIf num04 >= 60 And num04 < 80 Then

                            hh04(i04 - 1) = "$"

                        ElseIf num04 >= 80 And num04 < 100 Then

                            hh04(i04 - 1) = "%"

                        ElseIf num04 >= 100 And num04 < 120 Then

                            hh04(i04 - 1) = "^"

                        ElseIf num04 >= 120 And num04 < 140 Then

                            hh04(i04 - 1) = "*"

                        ElseIf num04 >= 140 And num04 < 160 Then

                            hh04(i04 - 1) = "("

                        ElseIf num04 >= 160 And num04 < 180 Then

                            hh04(i04 - 1) = ")"

                        ElseIf num04 >= 180 And num04 < 200 Then

                            hh04(i04 - 1) = "{"

                        ElseIf num04 >= 200 And num04 < 220 Then

                            hh04(i04 - 1) = "}"

                        ElseIf num04 >= 220 And num04 < 240 Then

                            hh04(i04 - 1) = "["

                        ElseIf num04 >= 240 And num04 < 260 Then

                            hh04(i04 - 1) = "]"

                        ElseIf num04 >= 260 And num04 < 280 Then

                            hh04(i04 - 1) = "?"

                        ElseIf num04 >= 280 And num04 < 300 Then

                            hh04(i04 - 1) = "/"

                        ElseIf num04 >= 300 And num04 < 320 Then

                            hh04(i04 - 1) = "\"

                        ElseIf num04 >= 320 And num04 < 340 Then

                            ' 0320 is the lowest code that gives a space in this entry.
                            hh04(i04 - 1) = " "

                        ElseIf num04 >= 360 And num04 < 380 Then

                            hh04(i04 - 1) = "0"

                        ElseIf num04 >= 380 And num04 < 400 Then

                            hh04(i04 - 1) = "1"

                        ElseIf num04 >= 400 And num04 < 420 Then

                            hh04(i04 - 1) = "2"

                        ElseIf num04 >= 420 And num04 < 440 Then

                            hh04(i04 - 1) = "3"

                        ElseIf num04 >= 440 And num04 < 460 Then

                            hh04(i04 - 1) = "4"

                        ElseIf num04 >= 460 And num04 < 480 Then

                            hh04(i04 - 1) = "5"

                        ElseIf num04 >= 480 And num04 < 500 Then

                            hh04(i04 - 1) = "6"

                        ElseIf num04 >= 500 And num04 < 520 Then

                            hh04(i04 - 1) = "7"

                        ElseIf num04 >= 520 And num04 < 540 Then

                            hh04(i04 - 1) = "8"

                        ElseIf num04 >= 540 And num04 < 560 Then

                            hh04(i04 - 1) = "9"

                        ElseIf num04 >= 560 And num04 < 580 Then

                            hh04(i04 - 1) = "a"

                        ElseIf num04 >= 580 And num04 < 600 Then

                            hh04(i04 - 1) = "b"

                        ElseIf num04 >= 600 And num04 < 620 Then

                            hh04(i04 - 1) = "c"

                        ElseIf num04 >= 620 And num04 < 640 Then

                            hh04(i04 - 1) = "d"

                        ElseIf num04 >= 640 And num04 < 660 Then

                            hh04(i04 - 1) = "e"

                        ElseIf num04 >= 660 And num04 < 680 Then

                            hh04(i04 - 1) = "f"

                        ElseIf num04 >= 680 And num04 < 700 Then

                            hh04(i04 - 1) = "g"

                        ElseIf num04 >= 700 And num04 < 720 Then

                            hh04(i04 - 1) = "h"

                        ElseIf num04 >= 720 And num04 < 740 Then

                            hh04(i04 - 1) = "i"

                        ElseIf num04 >= 740 And num04 < 760 Then

                            hh04(i04 - 1) = "j"

                        ElseIf num04 >= 760 And num04 < 780 Then

                            hh04(i04 - 1) = "k"

                        ElseIf num04 >= 780 And num04 < 800 Then

                            hh04(i04 - 1) = "l"

                        ElseIf num04 >= 800 And num04 < 820 Then

                            hh04(i04 - 1) = "m"

                        ElseIf num04 >= 820 And num04 < 840 Then

                            hh04(i04 - 1) = "n"

                        ElseIf num04 >= 840 And num04 < 860 Then

                            hh04(i04 - 1) = "o"

                        ElseIf num04 >= 860 And num04 < 880 Then

                            hh04(i04 - 1) = "p"

                        ElseIf num04 >= 880 And num04 < 900 Then

                            hh04(i04 - 1) = "q"

                        ElseIf num04 >= 900 And num04 < 920 Then

                            hh04(i04 - 1) = "r"

                        ElseIf num04 >= 920 And num04 < 940 Then

                            hh04(i04 - 1) = "s"

                        ElseIf num04 >= 940 And num04 < 960 Then

                            hh04(i04 - 1) = "t"

                        ElseIf num04 >= 960 And num04 < 980 Then

                            hh04(i04 - 1) = "u"

                        ElseIf num04 >= 980 And num04 < 1000 Then

                            hh04(i04 - 1) = "v"

                        ElseIf num04 >= 1000 And num04 < 1020 Then

                            hh04(i04 - 1) = "w"

                        ElseIf num04 >= 1020 And num04 < 1040 Then

                            hh04(i04 - 1) = "x"

                        ElseIf num04 >= 1040 And num04 < 1060 Then

                            hh04(i04 - 1) = "y"

                        ElseIf num04 >= 1060 And num04 < 1080 Then

                            hh04(i04 - 1) = "z"

                        ElseIf num04 >= 1080 And num04 < 1100 Then

                            hh04(i04 - 1) = "A"

                        ElseIf num04 >= 1100 And num04 < 1120 Then

                            hh04(i04 - 1) = "B"

                        ElseIf num04 >= 1120 And num04 < 1140 Then

                            hh04(i04 - 1) = "C"

                        ElseIf num04 >= 1140 And num04 < 1160 Then

                            hh04(i04 - 1) = "D"

                        ElseIf num04 >= 1160 And num04 < 1180 Then

                            hh04(i04 - 1) = "E"

                        ElseIf num04 >= 1180 And num04 < 1200 Then

                            hh04(i04 - 1) = "F"

                        ElseIf num04 >= 1200 And num04 < 1220 Then

                            hh04(i04 - 1) = "G"

                        ElseIf num04 >= 1220 And num04 < 1240 Then

                            hh04(i04 - 1) = "H"

                        ElseIf num04 >= 1240 And num04 < 1260 Then

                            hh04(i04 - 1) = "I"

                        ElseIf num04 >= 1260 And num04 < 1280 Then

                            hh04(i04 - 1) = "J"

                        ElseIf num04 >= 1280 And num04 < 1300 Then

                            hh04(i04 - 1) = "K"

                        ElseIf num04 >= 1300 And num04 < 1320 Then

                            hh04(i04 - 1) = "L"

                        ElseIf num04 >= 1320 And num04 < 1340 Then

                            hh04(i04 - 1) = "M"

                        ElseIf num04 >= 1340 And num04 < 1360 Then

                            hh04(i04 - 1) = "N"

                        ElseIf num04 >= 1360 And num04 < 1380 Then

                            hh04(i04 - 1) = "O"

                        ElseIf num04 >= 1380 And num04 < 1400 Then

                            hh04(i04 - 1) = "P"

                        ElseIf num04 >= 1400 And num04 < 1420 Then

                            hh04(i04 - 1) = "Q"

                        ElseIf num04 >= 1420 And num04 < 1440 Then

                            hh04(i04 - 1) = "R"

                        ElseIf num04 >= 1440 And num04 < 1460 Then

                            hh04(i04 - 1) = "S"

                        ElseIf num04 >= 1460 And num04 < 1480 Then

                            hh04(i04 - 1) = "T"

                        ElseIf num04 >= 1480 And num04 < 1500 Then

                            hh04(i04 - 1) = "U"

                        ElseIf num04 >= 1500 And num04 < 1520 Then

                            hh04(i04 - 1) = "V"

                        ElseIf num04 >= 1520 And num04 < 1540 Then

                            hh04(i04 - 1) = "W"

                        ElseIf num04 >= 1540 And num04 < 1560 Then

                            hh04(i04 - 1) = "X"

                        ElseIf num04 >= 1560 And num04 < 1580 Then

                            hh04(i04 - 1) = "Y"

                        ElseIf num04 >= 1580 And num04 < 1600 Then

                            ' Codes from 1600 to 9999 leave the hh04 slot unset, as in the second
                            ' and third entries.
                            hh04(i04 - 1) = "Z"

                        End If

                    Next

                    ' All four entries are decoded before the first control is written. A throw
                    ' anywhere above therefore leaves this form and Dialog1 showing whatever they
                    ' held before. The first entry goes to RichTextBox3 and the second to
                    ' TextBox9.
                    TextBox9.Text = ff02

                    ' Setting Text replaces the box's whole content. This includes anything pasted
                    ' into RichTextBox3 through the Clipboard menu, where ke2 selects this box.
                    RichTextBox3.Text = e01

                    ' Show does not wait for the dialog to close, so the fields below are filled
                    ' while it is already open.
                    Dialog1.Show()

                    ' In Dialog1, TextBox1 gets the third entry, TextBox3 the fourth, TextBox4 the
                    ' second and RichTextBox1 the first.
                    Dialog1.TextBox1.Text = gg03

                    ' Dialog1 is used through its default form instance, so while the dialog stays
                    ' open, a later decode refills the same window that an earlier one showed.
                    Dialog1.TextBox3.Text = hh04

                    Dialog1.TextBox4.Text = ff02

                    ' With Dialog1's layout, the entries run top to bottom and in tab order as
                    ' first, second, third and fourth. RichTextBox1 sits at y 12, followed by
                    ' TextBox4, TextBox1 and TextBox3.
                    Dialog1.RichTextBox1.Text = e01

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub
End Class
