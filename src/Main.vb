''' <summary>
''' Turns a chosen colour into hex text and a |c…|r colour code, wraps the user's text in that code,
''' and also runs a small attack damage calculator. Each colour source (the colour dialog, the
''' six-digit hex field, the screen picker timer, the saved list and the delete button) ends by
''' setting ColorBox.BackColor. ColorBox_BackColorChanged then derives HexColor, HexColorSmall,
''' WCHexColor and the R, G and B fields from it, so ColorBox is the one shared piece of colour
''' state. Colorize_Click reads that state to append coded text to Hextext. HelpText is shared by
''' the hover, help, version and credit handlers, each overwriting what the last one wrote.
''' </summary>
Public Class Main

    ''' <summary>
    ''' Windows returns a non-zero value when the key is down or was pressed since the last call.
    ''' Keys.LButton and Keys.RButton carry the matching virtual-key codes, so MouseTimer_Tick can
    ''' read the mouse buttons without a mouse event on this form.
    ''' </summary>
    Declare Function GetAsyncKeyState Lib "user32" (ByVal vKey As Keys) As Integer

    ''' <summary>
    ''' Maps a name typed in WCComboColors to the HexColor text at that moment; only Button1_Click
    ''' writes to it.
    ''' </summary>
    Dim HASHTABLE As New Hashtable

    ''' <summary>
    ''' Sets the starting colour and layout. The ColorBox assignment raises
    ''' ColorBox_BackColorChanged when the colour actually changes, and that handler fills the hex
    ''' and RGB fields.
    ''' </summary>
    Private Sub Main_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'To set chosenColor as FormColor when the form loads


        ColorBox.BackColor = Drawing.ColorTranslator.FromHtml("#000000")

        'To automatically select default text when form loads
        NormalText.SelectAll()

        'To set form to its desired width when form loads
        Me.Width = 468
        ' 468 is the narrow width that HelpButton1_Click tests for and
        ' TabControl1_SelectedIndexChanged restores; 750 is the wide one.
        Me.Height = 437
        ' Same default help text as the GroupBox1 and form hover handlers: two lines with a blank
        ' line between them.
        HelpText.Text = "Hover the mouse to where you want help."
        HelpText.Text += vbNewLine + vbNewLine
        HelpText.Text += "Bug reports: bugreports@colorizer.example"
        ' ReadOnly keeps the user from typing into the help area, so only the handlers write it.
        HelpText.ReadOnly = True
        HelpText.ForeColor = Color.DimGray
        ' The picker overlay stays hidden until PickColor_Click. VERLOC and FOLDERLOC stay hidden
        ' until NormalText_TextChanged sees its fixed text.
        PickerMain.Hide()
        VERLOC.Hide()
        FOLDERLOC.Hide()

    End Sub

    '=============================CHOOSING AND CHANING COLOR====================================

    Private Sub Color1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Color1Button.Click

        'To set color in ColorBox to the chosen color from color dialog
        If Color1Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

            'To set chosenColor from ColorDialog as BackColor of ColorBox
            ColorBox.BackColor = Color1Dialog.Color

            'To set ForeColor of NormalText to the chosenColor
            NormalText.ForeColor = ColorBox.BackColor

            'SETTTING THE VARIABLE INTO HEX 6 LETTER
            Dim ColorValue As Integer = ColorBox.BackColor.ToArgb()
            ' For an opaque colour, ToArgb puts alpha FF in the top byte, so "X" gives eight
            ' digits; red, for example, gives "FFFF0000".
            Dim HexStr As String = ColorValue.ToString("X")
            '6 LETTER INNEHOLDERUNG
            HexColor.Text = HexStr
            ' The assignment to ColorBox.BackColor above has already raised
            ' ColorBox_BackColorChanged, which fills these same fields the same way, so both paths
            ' must stay in step if the format changes.
            HexColorSmall.Text = HexStr
            '6 LETTER HEX KODE TIL WARCRAFT KLAR!
            Dim Kode1 As String = Me.HexColorSmall.Text.Remove(0, 2)
            ' Dropping the first two characters removes the alpha byte, so "FFFF0000" becomes
            ' "FF0000".
            HexColorSmall.Text = Kode1
            'LEGGER TIL KODEORD SOM GJØR FARGEN I WC
            Dim WCKode As String = "|c" & HexStr
            ' The code wraps the full eight digits, giving "|cFFFF0000|r" for red; |c opens the
            ' colour and |r ends it.
            WCHexColor.Text = WCKode & "|r"

            'Checks if there is any text in NormalText to select, it not then it does not select.
            If NormalText.TextLength = 0 Then
            Else
                'If there is text, it selects the text automatically
                NormalText.SelectAll()
            End If

            Exit Sub

        End If
    End Sub

    ''' <summary>
    ''' Runs on every edit, so text typed after a colour change shows in the current colour.
    ''' </summary>
    Private Sub NormalText_TextChanged(sender As System.Object, e As System.EventArgs) Handles NormalText.TextChanged
        NormalText.ForeColor = ColorBox.BackColor

        ' Only this exact text reveals the two hidden buttons, and nothing in this class hides
        ' them again.
        If NormalText.Text = "Kongen0000" Then
            VERLOC.Show()
            FOLDERLOC.Show()
        End If


    End Sub

    '=============================HEXTOCOLOR====================================
    Private Sub HexToColor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HexToColor.KeyDown
        'This prevents users from typing letters after F
        If e.KeyCode > Keys.F AndAlso e.KeyCode <= Keys.Z AndAlso Not e.Control AndAlso Not e.Alt Then

            ' Keys.G through Keys.Z are the letter keys after F, so those letters are blocked
            ' while digits, A to F and other keys pass. Ctrl and Alt combinations are exempt so
            ' shortcuts such as Ctrl+V still work; pasted text is checked only by the TryParse in
            ' HexToColor_TextChanged.
            e.SuppressKeyPress = True

        End If
    End Sub
    Private Sub HexToColor_TextChanged(sender As System.Object, e As System.EventArgs) Handles HexToColor.TextChanged
        ' Cutting the text to six characters raises TextChanged again. That nested call sees
        ' exactly six characters and converts them, then this call goes on and converts the same
        ' text once more. For example, pasting "FF8800AA" leaves "FF8800".
        If HexToColor.TextLength > 6 Then
            'max size
            HexToColor.Text = HexToColor.Text.Substring(0, 6)
        End If

        ' Only a full entry of six hex digits is converted, read as opaque "#RRGGBB"; shorter
        ' entries, or ones with another character, leave the current colour as it is.
        If HexToColor.TextLength = 6 AndAlso Integer.TryParse(HexToColor.Text, Globalization.NumberStyles.AllowHexSpecifier, Nothing, 0) Then
            ' FromHtml with "#" and six digits gives an opaque colour; "FF8800" gives R 255, G
            ' 136, B 0. The assignment in turn raises ColorBox_BackColorChanged.
            ColorBox.BackColor = Drawing.ColorTranslator.FromHtml("#" & HexToColor.Text)
        End If
    End Sub

    '=============================GETTING COLOR====================================
    Private Sub ColorBox_BackColorChanged(sender As System.Object, e As System.EventArgs) Handles ColorBox.BackColorChanged
        'SETTTING THE VARIABLE INTO HEX 6 LETTER
        Dim HexStr As String = ColorBox.BackColor.ToArgb().ToString("X")
        '6 LETTER INNEHOLDERUNG
        HexColor.Text = HexStr
        ' Every colour change funnels through here, whichever control made it. The handler derives
        ' the eight-digit, six-digit and |c…|r forms the same way as Color1Button_Click and
        ' Colorize_Click, then writes R, G and B as decimal 0 to 255.
        HexColorSmall.Text = HexStr
        '6 LETTER HEX KODE TIL WARCRAFT KLAR!
        Dim Kode1 As String = Me.HexColorSmall.Text.Remove(0, 2)
        HexColorSmall.Text = Kode1
        'LEGGER TIL KODEORD SOM GJØR FARGEN I WC
        Dim WCKode As String = "|c" & HexStr
        WCHexColor.Text = WCKode & "|r"
        If NormalText.TextLength = 0 Then
            'nothing to Deselect
        Else
        End If

        'GETTING REDTEXT
        Redtxt.Text = ColorBox.BackColor.R.ToString
        'GETTING GREENTEXT
        Greentxt.Text = ColorBox.BackColor.G.ToString
        'GETTING BLUETEXT
        Bluetxt.Text = ColorBox.BackColor.B.ToString
    End Sub

    '=============================CLEARBUTTONS====================================
    Private Sub ClearTxt1_Click(sender As System.Object, e As System.EventArgs) Handles ClearTxt1.Click
        ' Clearing raises NormalText_TextChanged, which only resets ForeColor and leaves the
        ' revealed buttons as they are.
        NormalText.Text = ""
    End Sub

    '=============================COPYBUTTONS====================================
    Private Sub CopyText_Click(sender As System.Object, e As System.EventArgs) Handles CopyText.Click

        'Checks if the NormalText is empty, if not then it copies.
        If NormalText.TextLength = 0 Then
            ' Clipboard.SetText throws on an empty string, so empty text returns here before any
            ' copy.
            Exit Sub
        Else
            ' Selecting all first makes SelectedText the whole text and shows the user what was
            ' copied.
            NormalText.SelectAll()
            Clipboard.SetText(NormalText.SelectedText)
        End If
    End Sub

    ''' <summary>
    ''' Copies the code built up by Colorize_Click, with the same empty-text guard as
    ''' CopyText_Click.
    ''' </summary>
    Private Sub CopyHex_Click(sender As System.Object, e As System.EventArgs) Handles CopyHex.Click
        'Checks if HexText is empty, if not then it copies.
        If Hextext.TextLength = 0 Then
            Exit Sub
        Else
            Hextext.SelectAll()
            Clipboard.SetText(Hextext.SelectedText)
        End If

    End Sub

    Private Sub ClearTxt2_Click(sender As System.Object, e As System.EventArgs) Handles ClearTxt2.Click
        ' Clears every piece Colorize_Click has appended so far.
        Hextext.Text = ""
    End Sub

    '=============================HELPBUTTONS====================================
    Private Sub HelpButton1_Click(sender As System.Object, e As System.EventArgs) Handles HelpButton1.Click
        ' Only a width of exactly 468 widens the form to 750 and resets the help text and its
        ' white background. Any other width, including one the user dragged, collapses back to
        ' 468.
        If Me.Width = 468 Then
            Me.Width = 750
            HelpText.Text = "Hover the mouse to where you want help."
            HelpText.Text += vbNewLine + vbNewLine
            HelpText.Text += "Bug reports: bugreports@colorizer.example"
            HelpText.ForeColor = Color.DimGray
            HelpText.BackColor = Color.White
        Else
            Me.Width = 468
        End If

    End Sub

    ''' <summary>
    ''' Hovering the group box or the form itself restores the default text and the white background
    ''' that VersionButton_Click turns beige. The control hovers below set only Text and ForeColor,
    ''' so a beige background stays until one of these two handlers runs.
    ''' </summary>
    Private Sub GroupBox1_MouseHover(sender As Object, e As System.EventArgs) Handles GroupBox1.MouseHover
        HelpText.Text = "Hover the mouse to where you want help."
        HelpText.Text += vbNewLine + vbNewLine
        HelpText.Text += "Bug reports: bugreports@colorizer.example"
        HelpText.ForeColor = Color.DimGray
        HelpText.BackColor = Color.White
    End Sub
    Private Sub Main_MouseHover(sender As Object, e As System.EventArgs) Handles MyBase.MouseHover
        HelpText.Text = "Hover the mouse to where you want help."
        HelpText.Text += vbNewLine + vbNewLine
        HelpText.Text += "Bug reports: bugreports@colorizer.example"
        HelpText.ForeColor = Color.DimGray
        HelpText.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Each control hover replaces HelpText with that control's description in black and leaves
    ''' BackColor as it is.
    ''' </summary>
    Private Sub NormalText_MouseHover(sender As Object, e As EventArgs) Handles NormalText.MouseHover
        HelpText.Text = "It is here where you write what you want to color."
        HelpText.ForeColor = Color.Black
    End Sub
    Private Sub Hextext_MouseHover(sender As Object, e As EventArgs) Handles Hextext.MouseHover
        HelpText.Text = "Here, the final code come, ready to paste into Warcraft/Worldedit."
        HelpText.ForeColor = Color.Black
    End Sub
    Private Sub ClearTxt1_MouseHover(sender As Object, e As EventArgs) Handles ClearTxt1.MouseHover
        HelpText.Text = "This button clears the text field above (Your Text)."
        HelpText.ForeColor = Color.Black
    End Sub
    Private Sub ClearTxt2_MouseHover(sender As Object, e As EventArgs) Handles ClearTxt2.MouseHover
        HelpText.Text = "This button clears the text field above (Hex Code for Warcraft)."
        HelpText.ForeColor = Color.Black
    End Sub
    Private Sub Color1Button_MouseHover(sender As Object, e As EventArgs) Handles Color1Button.MouseHover
        HelpText.Text = "This button opens the color palette, pick a color, and your text will be colored."
        HelpText.ForeColor = Color.Black
    End Sub
    Private Sub ColorBox_MouseHover(sender As Object, e As EventArgs) Handles ColorBox.MouseHover
        HelpText.Text = "This is your current color, you have selected."
        HelpText.ForeColor = Color.Black
    End Sub
    Private Sub HexColor_MouseHover(sender As Object, e As EventArgs) Handles HexColor.MouseHover
        HelpText.Text = "The Hex Color shows the raw hex code of the selected Color." & vbNewLine & vbNewLine & "- This is what all hex color codes looks like."
        HelpText.ForeColor = Color.Black
    End Sub
    Private Sub HexColorSmall_MouseHover(sender As Object, e As EventArgs) Handles HexColorSmall.MouseHover
        HelpText.Text = "This shows you the raw hex code, without the two start letter (FF), some programs do not recognize hex codes with FF." & vbNewLine & vbNewLine & "- Just in case you needed it."
        HelpText.ForeColor = Color.Black
    End Sub
    Private Sub WCHexColor_MouseHover(sender As Object, e As EventArgs) Handles WCHexColor.MouseHover
        HelpText.Text = "This field shows you the code you can use within Warcraft/Worldedit." & vbNewLine & "The ( |c ) is where the Hex Code starts from," & vbNewLine & "and the ( |r ) is where the Hex Code ends."
        HelpText.ForeColor = Color.Black
    End Sub
    Private Sub WCComboColors_MouseHover(sender As Object, e As EventArgs) Handles WCComboColors.MouseHover
        HelpText.Text = "This is a collection of Warcraft Official colors. Very useful!" & vbNewLine & "Just click the color you want, and you text is colored."
        HelpText.ForeColor = Color.Black
    End Sub
    Private Sub HexToColor_MouseHover(sender As Object, e As EventArgs) Handles HexToColor.MouseHover
        HelpText.Text = "In this field you can paste your own hex code, and afterwards use it for coloring." & vbNewLine & "I have not seen any programs that could do that." & vbNewLine & vbNewLine & "Know bug: Don't use special characters as, exsamples:" & vbNewLine & "!#¤%&/()=?`ØÆ"
        HelpText.ForeColor = Color.Black
    End Sub
    Private Sub CopyText_MouseHover(sender As Object, e As EventArgs) Handles CopyText.MouseHover
        HelpText.Text = "This button copies the text above (Your Text) to your clipboard."
        HelpText.ForeColor = Color.Black
    End Sub
    Private Sub CopyHex_MouseHover(sender As Object, e As EventArgs) Handles CopyHex.MouseHover
        HelpText.Text = "This button copies the text above (Hex Code for Warcraft) to your clipboard."
        HelpText.ForeColor = Color.Black
    End Sub
    Private Sub Redtxt_MouseHover(sender As Object, e As EventArgs) Handles Redtxt.MouseHover
        HelpText.Text = "Represents the Red(R) color, in the RGB."
        HelpText.ForeColor = Color.Black
    End Sub
    Private Sub Greentxt_MouseHover(sender As Object, e As EventArgs) Handles Greentxt.MouseHover
        HelpText.Text = "Represents the Green(G) color, in the RGB."
        HelpText.ForeColor = Color.Black
    End Sub
    Private Sub Bluetxt_MouseHover(sender As Object, e As EventArgs) Handles Bluetxt.MouseHover
        HelpText.Text = "Represents the Blue(B) color, in the RGB."
        HelpText.ForeColor = Color.Black
    End Sub
    Private Sub PickColor_MouseHover(sender As Object, e As EventArgs) Handles PickColor.MouseHover
        HelpText.Text = "Pick a color on the screen." & vbNewLine & "When found the color you want, do a left mouse click on it, and it will be saved."
        HelpText.ForeColor = Color.Black
    End Sub
    Private Sub Colorize_MouseHover(sender As Object, e As EventArgs) Handles Colorize.MouseHover
        HelpText.Text = "Colorize the selected text, with the color you have picked. If nothing is selected the entire text will be colorized."
        HelpText.ForeColor = Color.Black
    End Sub
    '=============================Version BUTTONS====================================

    Private Sub VersionButton_Click(sender As Object, e As EventArgs) Handles VersionButton.Click
        ' The file is read from the program's own folder, whatever the working directory.
        Dim sr As New System.IO.StreamReader(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Version.txt"))
        ' ReadToEnd loads the whole file into HelpText. If Version.txt is absent, the reader's
        ' constructor throws, and no handler here catches it.
        HelpText.Text = sr.ReadToEnd()
        ' Close releases the file handle held by the reader.
        sr.Close()
        HelpText.ForeColor = Color.Black
        ' The beige background stays through later control hovers until GroupBox1_MouseHover,
        ' Main_MouseHover or a widening HelpButton1_Click sets it back to white.
        HelpText.BackColor = Color.Beige
    End Sub


    '=============================Color Picker====================================

    Private Sub PickColor_Click(sender As Object, e As EventArgs) Handles PickColor.Click
        ' On each tick ColorPickTimer copies the pixel under the cursor into ColorBox. It keeps
        ' running until MouseTimer_Tick stops it on a mouse button.
        ColorPickTimer.Start()

        PickerMain.Show()
        ' At 0.01 opacity the maximised overlay is almost invisible, so it barely alters the
        ' screen pixels that CopyFromScreen reads while it covers the screen.
        PickerMain.Opacity = 0.01
        PickerMain.WindowState = FormWindowState.Maximized

    End Sub

    Private Sub MouseTimer_Tick(sender As Object, e As EventArgs) Handles MouseTimer.Tick
        ' Each call returns an Integer; Or combines them bitwise, and a non-zero result converts
        ' to True, so either button ends picking. The colour copied last stays in ColorBox.
        If GetAsyncKeyState(Keys.LButton) Or GetAsyncKeyState(Keys.RButton) Then
            ColorPickTimer.Stop()
            PickerMain.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Reads one screen pixel per tick. A 1 by 1 bitmap receives the screen area at MousePosition,
    ''' which is in screen coordinates, so its only pixel is the colour under the cursor.
    ''' </summary>
    Private Sub ColorPickTimer_Tick(sender As Object, e As EventArgs) Handles ColorPickTimer.Tick
        Dim BitImage As Bitmap = New Bitmap(1, 1)
        Dim GP As Graphics = Graphics.FromImage(BitImage)
        GP.CopyFromScreen(MousePosition, New System.Drawing.Point(0, 0), BitImage.Size)
        'TRANSFER PIXLE COLOR
        Dim PixleColor As Color = BitImage.GetPixel(0, 0)
        ' Color is a value type, so PixleColor stays usable after the bitmap and graphics are
        ' disposed. Disposing them each tick stops drawing objects from piling up while the timer
        ' runs.
        GP.Dispose()
        BitImage.Dispose()
        ' The assignment raises ColorBox_BackColorChanged, which fills the hex and RGB fields; the
        ' next three lines write the RGB fields again, converting each Byte to text.
        ColorBox.BackColor = PixleColor
        Redtxt.Text = PixleColor.R
        Greentxt.Text = PixleColor.G
        Bluetxt.Text = PixleColor.B
    End Sub

    '=============================Colorize KROPP====================================

    Private Sub Colorize_Click(sender As Object, e As EventArgs) Handles Colorize.Click
        'COLORIZE HELE KROPPEN
        'SETTTING THE VARIABLE INTO HEX 6 LETTER
        Dim HexStr As String = ColorBox.BackColor.ToArgb().ToString("X")
        '6 LETTER INNEHOLDERUNG
        HexColor.Text = HexStr
        ' Same derivation as in ColorBox_BackColorChanged; WCKode is also the prefix used for the
        ' wrapped text below.
        HexColorSmall.Text = HexStr
        '6 LETTER HEX KODE TIL WARCRAFT KLAR!
        Dim Kode1 As String = Me.HexColorSmall.Text.Remove(0, 2)
        HexColorSmall.Text = Kode1
        'LEGGER TIL KODEORD SOM GJØR FARGEN I WC
        Dim WCKode As String = "|c" & HexStr
        WCHexColor.Text = WCKode & "|r"

        '=======================COLORISING SELECTED TEXT
        If NormalText.SelectedText.Length = 0 Then
            ' Appends rather than replaces, so repeated clicks build one string of coloured
            ' pieces. For example, red with "Hi" and nothing selected adds "|cFFFF0000Hi|r" to
            ' whatever Hextext already holds.
            Hextext.Text = Hextext.Text & WCKode & NormalText.Text & "|r"
        Else
            ' With a selection, only the selected part is wrapped and the rest of NormalText is
            ' not added.
            Hextext.Text = Hextext.Text & WCKode & NormalText.SelectedText & "|r"
        End If
        Exit Sub
    End Sub

    '=============================Version ForLoc====================================

    Private Sub VERLOC_Click(sender As Object, e As EventArgs) Handles VERLOC.Click
        ' The shell opens the file in the program's own folder with its associated program.
        System.Diagnostics.Process.Start(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Version.txt"))
    End Sub

    '=============================CREDIT====================================

    Private Sub CreditButton_Click(sender As Object, e As EventArgs) Handles CreditButton.Click
        ' The credit text stays in HelpText until a hover or another handler overwrites it.
        HelpText.Text = "Tool made by Zenmevia" + vbNewLine + "The Hive Workshop name: Zalrivo" + vbNewLine + vbNewLine + "Please rate and post/pm feedback."
        HelpText.ForeColor = Color.SteelBlue

    End Sub

    '=== WARCRAFT QUICK COLORS/AND HEX TO COLOR ===

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'Get the box name and hexcode
        If WCComboColors.Text.Length = 0 Then
            ' Saves the current colour under the typed name. The name becomes the Hashtable key,
            ' but the list receives the value: the eight-digit HexColor text such as "FFFF0000",
            ' which WCComboColors_SelectedIndexChanged later parses as hex.
            MsgBox("Please enter a name.")
            Exit Sub
        ElseIf HASHTABLE.ContainsKey(WCComboColors.Text) = True Then
            ' Hashtable compares string keys by exact value, so the same name in a different
            ' letter case counts as new.
            MsgBox("The name: '" + WCComboColors.Text + "' already exsist.")
            Exit Sub
        Else
            'ADDING HASHTABLE NAME WITH COLOR VALUE
            HASHTABLE.Add(WCComboColors.Text, HexColor.Text)
            'ADDING HASTABLE
            WCComboColors.Items.Add(HASHTABLE(WCComboColors.Text))
            'Replay
            MsgBox("'" + WCComboColors.Text + "' was added to the list.")

        End If
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'Delete added things from combobox
        If WCComboColors.Text.Length = 0 Then
            MsgBox("Please select a color to delete")
            Exit Sub
        Else
            MsgBox("'" + WCComboColors.Text + "' was deleted from the list.")

            ' Removes only the list item. The name stays a key in HASHTABLE, so Button1_Click
            ' still reports it as existing.
            WCComboColors.Items.Remove(WCComboColors.SelectedItem)

            WCComboColors.Text = ""
            ' Resetting to black raises ColorBox_BackColorChanged when the new value differs from
            ' the current one.
            ColorBox.BackColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' Convert.ToInt32 with base 16 reads eight digits as a 32-bit two's-complement value, so
    ''' "FFFF0000" gives -65536, and FromArgb turns that back into opaque red. The index check skips
    ''' the -1 of a cleared selection.
    ''' </summary>
    Private Sub WCComboColors_SelectedIndexChanged(sender As Object, e As EventArgs) Handles WCComboColors.SelectedIndexChanged
        ' Applies the picked entry's hex, then clears the shown text so the box is empty again.
        If WCComboColors.SelectedIndex >= 0 Then ColorBox.BackColor = Color.FromArgb(Convert.ToInt32(WCComboColors.SelectedItem, 16))
        WCComboColors.ResetText()
        ' NormalText takes the new colour at once instead of waiting for the next edit.
        NormalText.ForeColor = ColorBox.BackColor
    End Sub

    ' ==== ATTACK DAMAGE CALCULATOR

    Private Sub CALCTIMER_Tick(sender As Object, e As EventArgs) Handles CALCTIMER.Tick

        ' DAMAGE1 is the base plus one per die, the lowest roll; DAMAGE2 is the base plus dice
        ' times sides, the highest. Val turns empty text into 0 and reads a leading number with a
        ' period as the decimal mark. The SIDESPERDICE check has an empty body, so only BASEDAMAGE
        ' and NUMBEROFDICE must be non-empty.
        If BASEDAMAGE.Text.Length > 0 Then
            If NUMBEROFDICE.Text.Length > 0 Then
                If SIDESPERDICE.Text.Length > 0 Then
                End If
                ' Both ends are held as strings, so CDbl below converts them back before
                ' averaging.
                Dim DAMAGE1, DAMAGE2 As String
                DAMAGE1 = Val(BASEDAMAGE.Text) + Val(NUMBEROFDICE.Text)
                ' Multiplication binds first, so 5 + 3 * 5 gives 20.
                DAMAGE2 = Val(BASEDAMAGE.Text) + Val(NUMBEROFDICE.Text) * Val(SIDESPERDICE.Text)
                DAMAGE.Text = DAMAGE1 & " - " & DAMAGE2
                ' DPS is the middle of the range divided by the cooldown. With the defaults 5, 3,
                ' 5 and 1.5 the range is 8 - 20 and DPS is 14 / 1.5 = 9.33. A cooldown of 0 gives
                ' Infinity, or NaN when both ends are 0, and throws nothing. While the cooldown is
                ' not a number, as when it is cleared, DPS is left as it is.
                If IsNumeric(COOLDOWNX.Text) Then DPS.Text = ((CDbl(DAMAGE1) + CDbl(DAMAGE2)) / 2 / COOLDOWNX.Text)

            End If
        End If


    End Sub

    ''' <summary>
    ''' Repeats the CALCTIMER_Tick computation as soon as this input changes. A change to the
    ''' formula has to be made in all five handlers that write DAMAGE.
    ''' </summary>
    Private Sub BASEDAMAGE_ValueChanged(sender As Object, e As EventArgs) Handles BASEDAMAGE.ValueChanged
        If BASEDAMAGE.Text.Length > 0 Then
            If NUMBEROFDICE.Text.Length > 0 Then
                If SIDESPERDICE.Text.Length > 0 Then
                End If
                Dim DAMAGE1, DAMAGE2 As String
                DAMAGE1 = Val(BASEDAMAGE.Text) + Val(NUMBEROFDICE.Text)
                DAMAGE2 = Val(BASEDAMAGE.Text) + Val(NUMBEROFDICE.Text) * Val(SIDESPERDICE.Text)
                DAMAGE.Text = DAMAGE1 & " - " & DAMAGE2
                ' Dividing by COOLDOWNX.Text converts that text to Double at run time, after
                ' IsNumeric has accepted it.
                If IsNumeric(COOLDOWNX.Text) Then DPS.Text = ((CDbl(DAMAGE1) + CDbl(DAMAGE2)) / 2 / COOLDOWNX.Text)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Same computation, run when the dice count changes.
    ''' </summary>
    Private Sub NUMBEROFDICE_ValueChanged(sender As Object, e As EventArgs) Handles NUMBEROFDICE.ValueChanged
        If BASEDAMAGE.Text.Length > 0 Then
            If NUMBEROFDICE.Text.Length > 0 Then
                If SIDESPERDICE.Text.Length > 0 Then
                End If
                Dim DAMAGE1, DAMAGE2 As String
                DAMAGE1 = Val(BASEDAMAGE.Text) + Val(NUMBEROFDICE.Text)
                DAMAGE2 = Val(BASEDAMAGE.Text) + Val(NUMBEROFDICE.Text) * Val(SIDESPERDICE.Text)
                DAMAGE.Text = DAMAGE1 & " - " & DAMAGE2
                If IsNumeric(COOLDOWNX.Text) Then DPS.Text = ((CDbl(DAMAGE1) + CDbl(DAMAGE2)) / 2 / COOLDOWNX.Text)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Same computation, run when the sides per die change.
    ''' </summary>
    Private Sub SIDESPERDICE_ValueChanged(sender As Object, e As EventArgs) Handles SIDESPERDICE.ValueChanged
        If BASEDAMAGE.Text.Length > 0 Then
            If NUMBEROFDICE.Text.Length > 0 Then
                If SIDESPERDICE.Text.Length > 0 Then
                End If
                Dim DAMAGE1, DAMAGE2 As String
                DAMAGE1 = Val(BASEDAMAGE.Text) + Val(NUMBEROFDICE.Text)
                DAMAGE2 = Val(BASEDAMAGE.Text) + Val(NUMBEROFDICE.Text) * Val(SIDESPERDICE.Text)
                DAMAGE.Text = DAMAGE1 & " - " & DAMAGE2
                If IsNumeric(COOLDOWNX.Text) Then DPS.Text = ((CDbl(DAMAGE1) + CDbl(DAMAGE2)) / 2 / COOLDOWNX.Text)

            End If
        End If
    End Sub

    ''' <summary>
    ''' A cooldown change alters only DPS, but the range is recomputed with it.
    ''' </summary>
    Private Sub COOLDOWNX_ValueChanged(sender As Object, e As EventArgs) Handles COOLDOWNX.ValueChanged
        If BASEDAMAGE.Text.Length > 0 Then
            If NUMBEROFDICE.Text.Length > 0 Then
                If SIDESPERDICE.Text.Length > 0 Then
                End If
                Dim DAMAGE1, DAMAGE2 As String
                DAMAGE1 = Val(BASEDAMAGE.Text) + Val(NUMBEROFDICE.Text)
                DAMAGE2 = Val(BASEDAMAGE.Text) + Val(NUMBEROFDICE.Text) * Val(SIDESPERDICE.Text)
                DAMAGE.Text = DAMAGE1 & " - " & DAMAGE2
                If IsNumeric(COOLDOWNX.Text) Then DPS.Text = ((CDbl(DAMAGE1) + CDbl(DAMAGE2)) / 2 / COOLDOWNX.Text)

            End If
        End If
    End Sub

    Private Sub DAMAGE_TextChanged(sender As Object, e As EventArgs) Handles DAMAGE.TextChanged

        Dim DAMAGE1, DAMAGE2 As String
        DAMAGE1 = Val(BASEDAMAGE.Text) + Val(NUMBEROFDICE.Text)
        DAMAGE2 = Val(BASEDAMAGE.Text) + Val(NUMBEROFDICE.Text) * Val(SIDESPERDICE.Text)


    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Same empty-text guard for Clipboard.SetText as in CopyText_Click; copies the range as
        ' shown.
        If DAMAGE.TextLength = 0 Then
            Exit Sub
        Else
            DAMAGE.SelectAll()
            Clipboard.SetText(DAMAGE.SelectedText)
        End If
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Copies DPS as shown, with every digit the Double produced, such as 9.33333333333333 for
        ' the 5, 3, 5 and 1.5 case.
        If DPS.TextLength = 0 Then
            Exit Sub
        Else
            DPS.SelectAll()
            Clipboard.SetText(DPS.SelectedText)
        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Any tab switch narrows the form back to 468, undoing the 750 width set by
        ' HelpButton1_Click.
        Me.Width = 468
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The cooldown is not reset. Once these values are recalculated, the range reads "0 - 0"
        ' and DPS is 0 for a non-zero cooldown.
        BASEDAMAGE.Text = "0"
        NUMBEROFDICE.Text = "0"
        SIDESPERDICE.Text = "0"
    End Sub

    Private Sub FOLDERLOC_Click(sender As Object, e As EventArgs) Handles FOLDERLOC.Click
        ' The shell opens the program's own folder.
        System.Diagnostics.Process.Start(AppDomain.CurrentDomain.BaseDirectory)
    End Sub
End Class
