''' <summary>The rules that the jobs rest on.</summary>
Public Class RuleTests

    ''' <summary>
    ''' For "8-2x3+1=" the product 2x3=6 comes first, giving 8-6+1=3, and "12/2/3=" runs left to
    ''' right as 6/3=2 rather than 12/(2/3)=18.
    ''' </summary>
    <Theory>
    <InlineData("10-2+3=", 11)>
    <InlineData("8-2x3+1=", 3)>
    <InlineData("2+3^2=", 11)>
    <InlineData("12/2/3=", 2)>
    <InlineData("2x6/3=", 4)>
    Sub Precedence_PowersThenDivideMultiplyThenSubtractAddLeftToRight(typed As String, expected As Double)
        Dim form = Start()
        Keys(form, typed)
        Assert.Equal(expected, Shown(form))
    End Sub

    ''' <summary>
    ''' Each hex digit is worth sixteen times the one after it, so "1f" is 1×16+15=31 and "A0" is
    ''' 10×16=160.
    ''' </summary>
    <Theory>
    <InlineData("1f", 31)>
    <InlineData("A0", 160)>
    <InlineData("10", 16)>
    Sub HexDigits_WeightedBySixteenMostSignificantFirst(typed As String, expected As Double)
        Dim form = Start()
        Keys(form, typed)
        form.HexToDecToolStripMenuItem.PerformClick()
        Assert.Equal(expected, Shown(form))
    End Sub

    <Fact>
    Sub ParameterFile_OnlyNumericBracketsBecomeItems_TextAfterIsCut_LastTxtPathWins()
        ' Of these lines only the acres line has a numeric bracket, and the two [TXTpath] lines
        ' name the files written just below.
        Dim dir = NewFolder("just a comment", "Unit text <not a number>", "Only <one bracket", "",
                            "Acres to m2 <4046.8564224> land", "[TXTpath] first.txt", "[TXTpath] second.txt")
        File.WriteAllText(Path.Combine(dir, "first.txt"), "one")
        File.WriteAllText(Path.Combine(dir, "second.txt"), "two")
        Dim form = Start(dir)
        Dim items = form.ConvertToolStripMenuItem.DropDownItems
        ' One qualifying line gives four entries, so it lands at index 3 after three others.
        Assert.Equal(4, items.Count)
        ' The trailing word "land" is cut from the item text.
        Assert.Equal("Acres to m2 <4046.8564224>", items(3).Text)
        Assert.True(CType(items(3), ToolStripMenuItem).Checked)
        form.ToolStripButtonReload.PerformClick()
        ' The screen shows "two", so the later [TXTpath] line overrides the earlier one.
        Assert.Equal("two", form.txtScreen.Text)
    End Sub

    <Fact>
    Sub Conversion_ReadsNameAndMultiplierAndRounds()
        Dim form = Start(NewFolder("Acres to m2 <4046.8564224> land"))
        Keys(form, "2")
        form.ConvertToolStripMenuItem.DropDownItems(3).PerformClick()
        ' 2×4046.8564224=8093.7128448.
        Assert.EndsWith("2 <Acres to m2> 8093.7128448" & vbCrLf, form.txtScreen.Text)
        form.cmbDecimalPlaces.SelectedItem = "1"
        Keys(form, "3")
        form.ButtonConv.PerformClick()
        ' The button reuses the acres conversion: 3×4046.8564224=12140.5692672, rounded to one
        ' place.
        Assert.Equal(12140.6, Shown(form))
    End Sub

    <Fact>
    Sub Conversion_WithNoItemPassesValueThrough()
        Dim form = Start(NewFolder("comments only"))
        Keys(form, "5")
        form.ButtonConv.PerformClick()
        ' With no item the multiplier is 1, so 5 passes through unchanged.
        Assert.EndsWith("5 <1> 5" & vbCrLf, form.txtScreen.Text)
    End Sub

End Class
