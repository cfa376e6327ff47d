''' <summary>
''' These tests drive a freshly shown Main the way input would reach it, using button clicks, text
''' entry, protected On... events raised by reflection, and modal dialogs answered through Answer,
''' then check the boxes that AssertBoxes reads together. The colour can be set from the dialog,
''' from six hex digits, from a picked screen pixel or from a stored name. The picking test moves
''' the real cursor and presses the real mouse button with xdotool.
''' </summary>
Public Class ColorizerTests
    Inherits FormTest

    ''' <summary>
    ''' HexColor holds eight hex digits with alpha first, the small box drops those two alpha
    ''' digits, and the third box wraps the digits in |c and |r, so "FF1A2B3C" gives "1A2B3C" and
    ''' "|cFF1A2B3C|r".
    ''' </summary>
    Private Sub AssertBoxes(hex As String, red As String, green As String, blue As String)
        Assert.That(Form.HexColor.Text, Iz.EqualTo(hex))
        Assert.That(Form.HexColorSmall.Text, Iz.EqualTo(hex.Substring(2)))
        Assert.That(Form.WCHexColor.Text, Iz.EqualTo("|c" & hex & "|r"))
        Assert.That({Form.Redtxt.Text, Form.Greentxt.Text, Form.Bluetxt.Text}, Iz.EqualTo({red, green, blue}))
    End Sub

    <Test>
    Public Sub LoadFillsBoxesFromBlackAndHidesTheExtras()
        AssertBoxes("FF000000", "0", "0", "0")
        ' 468 is the collapsed width; the help test later widens the form to 750 and expects it
        ' back at 468.
        Assert.That(Form.Size, Iz.EqualTo(New Size(468, 437)))
        Assert.That(Form.HelpText.Text, Does.StartWith("Hover the mouse to where you want help."))
        Assert.That(My.MyProject.Forms.PickerMain.Visible, Iz.False)
        Assert.That(Form.VERLOC.Visible Or Form.FOLDERLOC.Visible, Iz.False)
    End Sub

    <Test>
    Public Sub ColorDialogOkSetsEveryBoxAndCancelChangesNothing()
        Form.NormalText.Text = "Hi"
        Form.Color1Dialog.Color = Color.FromArgb(255, 128, 0)
        ' Exactly one modal dialog must open and be answered; OK applies the dialog's colour to
        ' the boxes.
        Assert.That(Answer("OK", AddressOf Form.Color1Button.PerformClick), Iz.EqualTo(1))
        AssertBoxes("FFFF8000", "255", "128", "0")
        Assert.That(Form.NormalText.ForeColor.ToArgb(), Iz.EqualTo(&HFFFF8000))
        Form.Color1Dialog.Color = Color.Blue
        ' The dialog's colour is changed to blue first, so the unchanged boxes show that Cancel
        ' discards it.
        Assert.That(Answer("Cancel", AddressOf Form.Color1Button.PerformClick), Iz.EqualTo(1))
        AssertBoxes("FFFF8000", "255", "128", "0")
    End Sub

    <Test>
    Public Sub SixHexDigitsSetTheColourAndOtherEntriesLeaveIt()
        ' Five digits and an entry with a non-hex character both leave the colour at black.
        Form.HexToColor.Text = "1A2B3"
        AssertBoxes("FF000000", "0", "0", "0")
        Form.HexToColor.Text = "1A2-3C"
        AssertBoxes("FF000000", "0", "0", "0")
        ' Each pair converts to one channel: 1A is 26, 2B is 43, 3C is 60.
        Form.HexToColor.Text = "1A2B3C"
        AssertBoxes("FF1A2B3C", "26", "43", "60")
        ' Eight digits are cut back to their first six, and 4D, 5E, 6F become 77, 94, 111.
        Form.HexToColor.Text = "4D5E6F70"
        Assert.That(Form.HexToColor.Text, Iz.EqualTo("4D5E6F"))
        AssertBoxes("FF4D5E6F", "77", "94", "111")
    End Sub

    <Test>
    Public Sub OnlyGToZWithoutCtrlOrAltAreKeptFromHexToColor()
        For Each key In {Keys.G, Keys.Z, Keys.A, Keys.F, Keys.D9, Keys.Control Or Keys.V, Keys.Alt Or Keys.H}
            Dim e As New KeyEventArgs(key)
            Raise(Form.HexToColor, "OnKeyDown", e)
            ' Only G and Z are suppressed; A, F and D9 are hex characters, and Ctrl+V and Alt+H
            ' are combined key values that equal neither G nor Z, so all of these pass through.
            Assert.That(e.SuppressKeyPress, Iz.EqualTo(key = Keys.G Or key = Keys.Z), key.ToString())
        Next
    End Sub

    <Test>
    Public Sub PickColorSamplesUnderThePointerUntilAClick()
        Form.HexToColor.Text = "1A2B3C"
        Form.PickColor.PerformClick()
        Dim overlay As PickerMain = My.MyProject.Forms.PickerMain
        Application.DoEvents()
        Assert.That(overlay.Visible And Form.ColorPickTimer.Enabled, Iz.True)
        ' Pointing at the overlay's centre makes the pixel under the cursor the overlay's own
        ' BackColor, which the sampled colour is compared against.
        Cursor.Position = overlay.PointToScreen(New Point(overlay.ClientSize.Width \ 2, overlay.ClientSize.Height \ 2))
        Raise(Form.ColorPickTimer, "OnTick", EventArgs.Empty)
        Assert.That(Form.ColorBox.BackColor.ToArgb(), Iz.EqualTo(overlay.BackColor.ToArgb()))
        Assert.That(Form.Redtxt.Text, Iz.EqualTo(overlay.BackColor.R.ToString()))

        ' A MouseTimer tick with no button down must leave the overlay up; only a tick while the
        ' button is held ends picking.
        Raise(Form.MouseTimer, "OnTick", EventArgs.Empty)
        Assert.That(overlay.Visible, Iz.True, "no button is down yet")
        Xdotool("mousedown 1")
        Raise(Form.MouseTimer, "OnTick", EventArgs.Empty)
        ' The button is released right after the tick so it is not left held for later tests.
        Xdotool("mouseup 1")
        Assert.That(overlay.Visible Or Form.ColorPickTimer.Enabled, Iz.False)
    End Sub

    Private Shared Sub Xdotool(arguments As String)
        ' Waiting for exit makes the button state take effect before the next tick is raised.
        Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False}).WaitForExit()
    End Sub

    <Test>
    Public Sub ColorizeAppendsTheSelectionOrElseTheWholeText()
        Form.HexToColor.Text = "FF0000"
        Form.NormalText.Text = "Hello"
        ' With an empty selection the whole text is wrapped.
        Form.NormalText.Select(0, 0)
        Form.Colorize.PerformClick()
        Assert.That(Form.Hextext.Text, Iz.EqualTo("|cFFFF0000Hello|r"))
        ' Select(1, 3) picks "ell", and the result is appended after the earlier output rather
        ' than replacing it.
        Form.NormalText.Select(1, 3)
        Form.Colorize.PerformClick()
        Assert.That(Form.Hextext.Text, Iz.EqualTo("|cFFFF0000Hello|r|cFFFF0000ell|r"))
    End Sub

    <Test>
    Public Sub ClearButtonsEmptyTheirOwnBox()
        Form.NormalText.Text = "text"
        Form.Hextext.Text = "code"
        Form.ClearTxt1.PerformClick()
        Assert.That({Form.NormalText.Text, Form.Hextext.Text}, Iz.EqualTo({"", "code"}))
        Form.ClearTxt2.PerformClick()
        Assert.That(Form.Hextext.Text, Iz.Empty)
    End Sub

    <Test>
    Public Sub CopyButtonsCopyTheirBoxAndSkipAnEmptyOne()
        Form.NormalText.Text = "Your text"
        Form.CopyText.PerformClick()
        Assert.That(Clipboard.GetText(), Iz.EqualTo("Your text"))
        ' Hextext is still empty here, so the clipboard keeps the previous copy.
        Form.CopyHex.PerformClick()
        Assert.That(Clipboard.GetText(), Iz.EqualTo("Your text"))
        Form.Hextext.Text = "|cFF000000x|r"
        Form.CopyHex.PerformClick()
        Assert.That(Clipboard.GetText(), Iz.EqualTo("|cFF000000x|r"))
    End Sub

    <Test>
    Public Sub HelpWidensAndCollapsesAndHoverAndTabSwitchFollow()
        Form.HelpButton1.PerformClick()
        Assert.That(Form.Width, Iz.EqualTo(750))
        Raise(Form.NormalText, "OnMouseHover", EventArgs.Empty)
        Assert.That(Form.HelpText.Text, Iz.EqualTo("It is here where you write what you want to color."))
        Form.HelpButton1.PerformClick()
        Assert.That(Form.Width, Iz.EqualTo(468))
        ' Reopening help resets its text to the hover prompt after the hover changed it.
        Form.HelpButton1.PerformClick()
        Assert.That(Form.HelpText.Text, Does.StartWith("Hover the mouse"))
        ' Switching to the second tab keeps the collapsed width.
        Form.TabControl1.SelectedIndex = 1
        Assert.That(Form.Width, Iz.EqualTo(468))
    End Sub

    <Test>
    Public Sub VersionShowsVersionTxt()
        ' The working directory is moved away, so the text must be read from a path that does not
        ' depend on it.
        Environment.CurrentDirectory = IO.Path.GetTempPath()
        Form.VersionButton.PerformClick()
        Dim versionFile As String = IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "Version.txt")
        Assert.That(Form.HelpText.Text.Trim(), Iz.EqualTo(IO.File.ReadAllText(versionFile).Trim()))
    End Sub

    <Test>
    Public Sub CreditShowsTheCredit()
        Form.CreditButton.PerformClick()
        Assert.That(Form.HelpText.Text, Does.StartWith("Tool made by"))
    End Sub

    <Test>
    Public Sub OnlyKongen0000ShowsTheHiddenButtons()
        ' Each near miss differs from the trigger text only by one zero fewer, letter case, one
        ' zero more or a leading space.
        For Each nearMiss In {"Kongen000", "kongen0000", "Kongen00000", " Kongen0000"}
            Form.NormalText.Text = nearMiss
            Assert.That(Form.VERLOC.Visible Or Form.FOLDERLOC.Visible, Iz.False, nearMiss)
        Next
        Form.NormalText.Text = "Kongen0000"
        Assert.That(Form.VERLOC.Visible And Form.FOLDERLOC.Visible, Iz.True)
    End Sub

    <Test>
    Public Sub AddKeepsANamesHexAndChoosingItRecoloursYourText()
        ' Both buttons are made visible first because PerformClick has no effect on a hidden
        ' button.
        Form.Button1.Visible = True
        Form.Button2.Visible = True
        Form.HexToColor.Text = "00FF00"
        ' Each click must raise one message box: first for the empty name, then for a successful
        ' add, then for the name already taken.
        Assert.That(Answer("OK", AddressOf Form.Button1.PerformClick), Iz.EqualTo(1), "empty name")
        Form.WCComboColors.Text = "Lime"
        Assert.That(Answer("OK", AddressOf Form.Button1.PerformClick), Iz.EqualTo(1), "added")
        Assert.That(Answer("OK", AddressOf Form.Button1.PerformClick), Iz.EqualTo(1), "taken name")
        ' The list keeps the eight-digit hex, not the typed name.
        Assert.That(Form.WCComboColors.Items.Cast(Of Object)(), Iz.EqualTo({"FF00FF00"}))

        Form.HexToColor.Text = "0000FF"
        ' Choosing the entry overrides the 0000FF just typed and clears the combo text, so the
        ' delete click then has nothing to remove.
        Form.WCComboColors.SelectedIndex = 0
        Assert.That(Form.WCComboColors.Text, Iz.Empty)
        AssertBoxes("FF00FF00", "0", "255", "0")
        Assert.That(Form.NormalText.ForeColor.ToArgb(), Iz.EqualTo(Color.Lime.ToArgb()))
        Assert.That(Answer("OK", AddressOf Form.Button2.PerformClick), Iz.EqualTo(1), "nothing to delete")
    End Sub
End Class
