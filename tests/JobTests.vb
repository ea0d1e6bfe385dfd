<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One test a job, through the forms as the program joins them. Every form a test leaves open
''' is closed after it.
''' </summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit disposes each test's class instance after that test, so every form the test left open
    ''' is closed before the next test starts. The list is copied first because closing a form
    ''' removes it from Application.OpenForms while the loop walks it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Close()
        Next
    End Sub

    ''' <summary>Runs action while a timer closes the modal window it opens; gives that window's title.</summary>
    Private Shared Function WhileModal(action As Action) As String
        ' The timer ticks on the UI thread, and it can fire while action is still blocked because
        ' a modal window runs its own message loop. If no window opens within 300 ms, action
        ' returns first, the timer is stopped and Nothing is returned.
        Dim title As String = Nothing
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   ' The newest entry in OpenForms is taken to be the modal window
                                   ' that action opened.
                                   Dim modal = Application.OpenForms(Application.OpenForms.Count - 1)
                                   title = modal.Text
                                   modal.Close()
                               End Sub
        timer.Start()
        action()
        timer.Stop()
        Return title
    End Function

    ''' <summary>
    ''' Calls the control's non-public handler by name, such as OnMouseEnter, so the control reacts
    ''' as though the user had acted.
    ''' </summary>
    Private Shared Sub Raise(target As Control, handler As String, args As EventArgs)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {args})
    End Sub

    ''' <summary>
    ''' Sample files are looked up in the test output folder.
    ''' </summary>
    Private Shared Function Sample(name As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name)
    End Function

    ''' <summary>Chooses path through Button4, as the file dialog would.</summary>
    Private Shared Function Chosen(path As String) As SplashScreen1
        ' FileName is set before the click so that the preset path is what Button4 takes up once
        ' WhileModal closes its window, which must be titled "Select Your File".
        Dim splash As New SplashScreen1()
        splash.Show()
        splash.OpenFileDialog1.FileName = path
        Assert.Equal("Select Your File", WhileModal(Sub() splash.Button4.PerformClick()))
        Return splash
    End Function

    Private Shared Function OpenDialogs() As Integer
        Return Application.OpenForms.OfType(Of Dialog1)().Count()
    End Function

    <Fact>
    Public Sub StartMakesForm1MainAndShowsSplashScreen1AsAWindow()
        ' OnCreateMainForm is invoked directly instead of running the application, so the test can
        ' inspect the forms it sets up.
        Dim app As New Global.Passcr.My.MyApplication()
        GetType(Global.Passcr.My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim base = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase)
        Assert.IsType(Of Form1)(base.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app))
        Assert.Null(base.GetProperty("SplashScreen").GetValue(app))
        Assert.True(Application.OpenForms.OfType(Of SplashScreen1)().Single().Visible)
    End Sub

    <Fact>
    Public Sub AmountStaysWithinOneToTenAndAboveTenAsksToBuy()
        Dim form As New Form1()
        form.Show()
        ' 0 is expected to be raised to 1. Then 11 must open a window titled "Buy" and leave the
        ' value at 10.
        form.NumericUpDown1.Value = 0
        Assert.Equal(1D, form.NumericUpDown1.Value)
        form.NumericUpDown1.Value = 5
        Assert.Equal(5D, form.NumericUpDown1.Value)
        Assert.Equal("Buy", WhileModal(Sub() form.NumericUpDown1.Value = 11))
        Assert.Equal(10D, form.NumericUpDown1.Value)
    End Sub

    <Fact>
    Public Sub PointingAtButton2ShowsTheHint()
        Dim form As New Form1()
        form.Show()
        ' The cursor is placed over the button before the mouse-enter handler runs.
        Cursor.Position = form.Button2.PointToScreen(New Drawing.Point(5, 5))
        Raise(form.Button2, "OnMouseEnter", EventArgs.Empty)
        Assert.Equal("Convert Your Information to Safe Code", form.ToolTip1.GetToolTip(form.Button2))
    End Sub

    <Fact>
    Public Sub MytSplitsDigitsRightAlignedAndSkipsTheSign()
        ' 57 gives five places with the digits right-aligned before the last: {0, 0, 5, 7, 0}. The
        ' sign of -57 is dropped, so it gives the same array.
        Assert.Equal({0, 0, 5, 7, 0}, CType(New Form1().myt(57), Integer()))
        Assert.Equal({0, 0, 5, 7, 0}, CType(New Form1().myt(-57), Integer()))
    End Sub

    <Fact>
    Public Sub Button4PutsTheChosenPathInTextBox8AndArmsDecoding()
        Dim splash = Chosen(Sample("bank.txt"))
        Assert.Equal(Sample("bank.txt"), splash.TextBox8.Text)
        ' fileChosen is read by reflection because it is not public. Button4 must have set it to
        ' 1.
        Assert.Equal(1, GetType(SplashScreen1).GetField("fileChosen", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(splash))
    End Sub

    <Theory>
    <InlineData("bank.txt", "my bank", "user42", "Secret9", "PIN 1234")>
    <InlineData("notes.txt", "Notes" & vbLf & "line 2", "averylongname1", "X", "Z9?")>
    Public Sub Button3DecodesTheFourEntries(file As String, entry1 As String, entry2 As String, entry3 As String, entry4 As String)
        Dim splash = Chosen(Sample(file))
        splash.Button3.PerformClick()
        ' The default Dialog1 instance from My.Forms is the one that Button3 is expected to fill
        ' and show.
        Dim dialog = Global.Passcr.My.MyProject.Forms.Dialog1
        Assert.Equal({entry1, entry2, entry1, entry2, entry3, entry4},
                     {splash.RichTextBox3.Text, splash.TextBox9.Text, dialog.RichTextBox1.Text, dialog.TextBox4.Text, dialog.TextBox1.Text, dialog.TextBox3.Text})
        Assert.True(dialog.Visible)
    End Sub

    <Fact>
    Public Sub Button3ChangesNothingForABadCheckDigitOrWithNoFileChosen()
        Dim bad = Path.GetTempFileName()
        Dim digits = File.ReadAllText(Sample("bank.txt"))
        ' The file content is copied with its first character replaced by "6", which this test
        ' treats as a failing check digit.
        File.WriteAllText(bad, "6" & digits.Substring(1))
        Dim splash = Chosen(bad)
        splash.Button3.PerformClick()
        ' TextBox8 is filled directly without Button4, so no file has been chosen for this form.
        Dim unarmed As New SplashScreen1()
        unarmed.Show()
        unarmed.TextBox8.Text = Sample("bank.txt")
        unarmed.Button3.PerformClick()
        ' The temp file is deleted before the asserts so that a failing assert does not leave it
        ' behind.
        File.Delete(bad)
        Assert.Equal({"", "", "", ""}, {splash.RichTextBox3.Text, splash.TextBox9.Text, unarmed.RichTextBox3.Text, unarmed.TextBox9.Text})
        Assert.Equal(0, OpenDialogs())
    End Sub

    Private Shared Function Filled() As SplashScreen1
        Dim splash As New SplashScreen1()
        splash.Show()
        For Each box In {splash.RichTextBox1, splash.RichTextBox2, splash.RichTextBox3, splash.RichTextBox4, splash.RichTextBox5, splash.RichTextBox6, splash.RichTextBox7}
            ' Each box holds its own name, so the clipboard shows which box was copied.
            box.Text = box.Name
        Next
        Return splash
    End Function

    <Fact>
    Public Sub CopyTakesTheTextOfTheBoxLastPressed()
        Dim splash = Filled()
        Raise(splash.RichTextBox3, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        splash.CopyToolStripMenuItem.PerformClick()
        Assert.Equal("RichTextBox3", Clipboard.GetText())
        ' Copying from the now-empty RichTextBox1 must leave the clipboard holding "RichTextBox3".
        splash.RichTextBox1.Clear()
        Raise(splash.RichTextBox1, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        splash.CopyToolStripMenuItem.PerformClick()
        Assert.Equal("RichTextBox3", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub PasteReplacesTheTextOfTheBoxLastPressed()
        Dim splash = Filled()
        Raise(splash.RichTextBox2, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        Clipboard.SetText("pasted")
        splash.PasteToolStripMenuItem.PerformClick()
        ' RichTextBox5 keeping its own name shows that paste changed only the box last pressed.
        Assert.Equal({"pasted", "RichTextBox5"}, {splash.RichTextBox2.Text, splash.RichTextBox5.Text})
    End Sub

    <Fact>
    Public Sub ClickingLabel28ShowsButton2InItsPlace()
        Dim splash As New SplashScreen1()
        splash.Show()
        ' Clicking Label28 must hide it and show Button2.
        Raise(splash.Label28, "OnClick", EventArgs.Empty)
        Assert.Equal({False, True}, {splash.Label28.Visible, splash.Button2.Visible})
    End Sub
End Class
