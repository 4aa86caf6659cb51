''' <summary>
''' The material boxes set the pass count and warn, and the number boxes take only numbers.
''' </summary>
Public Class InputTests

    ''' <summary>
    ''' Passes are the maximum depth over the depth per pass, rounded up: 5/2 gives 3, 6/2 stays 3
    ''' and 6/4 gives 2. Each count is redone when a box loses focus, with no message.
    ''' </summary>
    <Fact>
    Sub CountsThePassesRoundingUp()
        WithForm(Sub(form)
                     Assert.Empty(Material(form, "10", "2", "5"))
                     Assert.Equal("3", form.mtbCutPassage.Text)
                     Leave(form, form.mtbMaxDepth, "6")
                     Assert.Equal("3", form.mtbCutPassage.Text)
                     Assert.Empty(Leave(form, form.mtbDepthPerPassage, "4"))
                     Assert.Equal("2", form.mtbCutPassage.Text)
                 End Sub)
    End Sub

    ''' <summary>
    ''' When the depth per pass equals the thickness, one pass cuts it all, so the maximum depth is
    ''' disabled and follows the depth per pass. This holds even at 5, which exceeds the thickness 4
    ''' and only warns.
    ''' </summary>
    <Fact>
    Sub APassAsDeepAsTheMaterialLocksTheDepthAtOnePass()
        WithForm(Sub(form)
                     Assert.Empty(Material(form, "4", "4"))
                     Assert.Equal("1", form.mtbCutPassage.Text)
                     Assert.False(form.mtbMaxDepth.Enabled)
                     Assert.Equal("4", form.mtbMaxDepth.Text)
                     Assert.Equal({"Frästiefe"}, Leave(form, form.mtbDepthPerPassage, "5"))
                     Assert.Equal("1", form.mtbCutPassage.Text)
                     Assert.False(form.mtbMaxDepth.Enabled)
                     Assert.Equal("5", form.mtbMaxDepth.Text)
                 End Sub)
    End Sub

    ''' <summary>
    ''' A maximum depth of 6 over thickness 4, or of 1 under 2 per pass, warns but leaves the count
    ''' at 3; 0 gives no warning and disables the box.
    ''' </summary>
    <Fact>
    Sub WarnsOfAMaxDepthBeyondTheMaterialOrBelowTheDepthPerPass()
        WithForm(Sub(form)
                     Assert.Equal({"Frästiefe"}, Material(form, "4", "2", "6"))
                     Assert.Equal("3", form.mtbCutPassage.Text)
                     Assert.Equal({"Frästiefe"}, Leave(form, form.mtbMaxDepth, "1"))
                     Assert.Equal("3", form.mtbCutPassage.Text)
                     Assert.Empty(Leave(form, form.mtbMaxDepth, "0"))
                     Assert.False(form.mtbMaxDepth.Enabled)
                 End Sub)
    End Sub

    ''' <summary>
    ''' The check runs on leaving the box, so text set without keystrokes is still refused.
    ''' </summary>
    <Fact>
    Sub RefusesLettersInTheMaterialThickness()
        WithForm(Sub(form) Assert.Equal({"Unerlaubte Zeichen"}, Leave(form, form.mtbFatness, "abc")))
    End Sub

    ''' <summary>
    ''' All eight boxes keep the same rule: backspace, digits and a period from either the main keys
    ''' or the number pad pass, while letters and the comma are held back.
    ''' </summary>
    <Fact>
    Sub NumberBoxesTakeDigitsOneSeparatorAndBackspace()
        WithForm(Sub(form)
                     For Each box In {form.mtbFatness, form.mtbRetract, form.mtbDepthPerPassage, form.mtbMaxDepth,
                                      form.mtbDownSpeed, form.mtbUpSpeed, form.mtbCutSpeed, form.mtbRetractSpeed}
                         Assert.False(Refused(box, Keys.Back, ChrW(8)), box.Name)
                         Assert.True(Refused(box, Keys.A, "a"c), box.Name)
                         Assert.False(Refused(box, Keys.D1, "1"c), box.Name)
                         Assert.False(Refused(box, Keys.OemPeriod, "."c), box.Name)
                         Assert.True(Refused(box, Keys.Oemcomma, ","c), box.Name)
                         Assert.False(Refused(box, Keys.Back, ChrW(8)), box.Name)
                         Assert.False(Refused(box, Keys.Decimal, "."c), box.Name)
                     Next
                 End Sub)
    End Sub

    ''' <summary>
    ''' Raises the key's KeyDown and KeyPress on the box, as a keystroke does, and tells whether the
    ''' character was held back.
    ''' </summary>
    Private Function Refused(box As Control, key As Keys, typed As Char) As Boolean
        ' The On methods are protected, so reflection invokes them; they raise the events to the
        ' handlers the form attached to the box.
        Dim raise = Sub(name As String, e As EventArgs) GetType(Control).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, {e})
        Dim press As New KeyPressEventArgs(typed)
        raise("OnKeyDown", New KeyEventArgs(key))
        raise("OnKeyPress", press)
        ' Handled set to True means the box drops the character.
        Return press.Handled
    End Function
End Class
