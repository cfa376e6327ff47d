''' <summary>
''' Each test opens the second tab and raises CALCTIMER ticks by hand, since the damage and DPS
''' labels are read only after a tick. Button3 resets the inputs but keeps the 1.5 cooldown. A zero
''' cooldown shows Infinity, or NaN once damage is zero too.
''' </summary>
Public Class DamageCalculatorTests
    Inherits FormTest

    <SetUp>
    Public Sub OpenDamageCalculator()
        Form.TabControl1.SelectedIndex = 1
    End Sub

    <Test>
    Public Sub DefaultsGiveRangeAndDpsOnEveryTick()
        Raise(Form.CALCTIMER, "OnTick", EventArgs.Empty)
        Assert.That(Form.DAMAGE.Text, Iz.EqualTo("8 - 20"))
        ' This equals the range's average, (8 + 20) / 2 = 14, divided by the 1.5 cooldown.
        Assert.That(Form.DPS.Text, Iz.EqualTo("9.33333333333333"))
    End Sub

    <Test>
    Public Sub ResetZeroesAllButTheCooldown()
        Form.Button3.PerformClick()
        Raise(Form.CALCTIMER, "OnTick", EventArgs.Empty)
        Assert.That(Form.DAMAGE.Text, Iz.EqualTo("0 - 0"))
        Assert.That(Form.DPS.Text, Iz.EqualTo("0"))
        Assert.That(Form.SIDESPERDICE.Text, Iz.EqualTo("0"))
        Assert.That(Form.COOLDOWNX.Value, Iz.EqualTo(1.5D))
    End Sub

    <Test>
    Public Sub ZeroCooldownGivesInfinityOrNaNAndAClearedOneKeepsDps()
        Form.COOLDOWNX.Value = 0
        Raise(Form.CALCTIMER, "OnTick", EventArgs.Empty)
        Assert.That(Form.DPS.Text, Iz.EqualTo("Infinity"))
        Form.Button3.PerformClick()
        Raise(Form.CALCTIMER, "OnTick", EventArgs.Empty)
        Assert.That(Form.DPS.Text, Iz.EqualTo("NaN"))
        ' Emptying the spin box's inner text box leaves DPS at NaN even after base damage becomes
        ' 7.
        Form.COOLDOWNX.Controls.OfType(Of TextBox)().Single().Text = ""
        Form.BASEDAMAGE.Value = 7
        Raise(Form.CALCTIMER, "OnTick", EventArgs.Empty)
        Assert.That({Form.DAMAGE.Text, Form.DPS.Text}, Iz.EqualTo({"7 - 7", "NaN"}))
    End Sub

    <Test>
    Public Sub CopyButtonsCopyDamageAndDps()
        Raise(Form.CALCTIMER, "OnTick", EventArgs.Empty)
        ' Button4 copies the range and Button6 copies the DPS text.
        Form.Button4.PerformClick()
        Assert.That(Clipboard.GetText(), Iz.EqualTo("8 - 20"))
        Form.Button6.PerformClick()
        Assert.That(Clipboard.GetText(), Iz.EqualTo("9.33333333333333"))
    End Sub
End Class
