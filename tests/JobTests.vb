''' <summary>One test for each job of the program, driven through its controls.</summary>
Public Class JobTests

    ''' <summary>
    ''' Tests share the current directory and the clipboard, so the assembly attribute in the helper
    ''' module runs them one at a time.
    ''' </summary>
    <Fact>
    Sub Start_OpensInCalculatorModeWithConvertMenuFromFile()
        Dim form = Start()
        ' Every file line holding "<" is expected as an item with its exact text, so the shipped
        ' file must keep each such line as createMultipliersMenu keeps it: a numeric value between
        ' the brackets and nothing after ">".
        Dim conversions = File.ReadAllLines("Multipliers.txt").Where(Function(l) l.Contains("<")).ToArray()
        Assert.True(form.RadioCalculator.Checked)
        Assert.True(form.txtScreen.ReadOnly)
        Assert.Equal("Calculator Mode", form.ToolStripStatusLabelMode.Text)
        Assert.True(form.DegreesToolStripMenuItem.Checked)
        Assert.True(form.PanelKeypad.Visible)
        Assert.False(form.PanelReplace.Visible)
        Dim items = form.ConvertToolStripMenuItem.DropDownItems
        ' The three fixed Convert entries come first, because createMultipliersMenu only removes
        ' and adds from index 3 on.
        Assert.Equal(3 + conversions.Length, items.Count)
        For i = 0 To conversions.Length - 1
            Assert.Equal(conversions(i), items(3 + i).Text)
        Next
        ' The first file item becomes the checked default conversion.
        Assert.True(CType(items(3), ToolStripMenuItem).Checked)
    End Sub

    <Fact>
    Sub NumberEntry_ButtonsAndKeys_BackspaceAndEsc()
        Dim form = Start()
        For Each b In {form.Button1, form.Button2, form.Button3, form.Button4, form.Button5, form.Button6, form.Button7, form.Button8, form.Button9, form.Button0, form.ButtonPoint}
            b.PerformClick()
        Next
        ' The test expects typed hex letters to show in upper case, so "aF" adds "AF" after the
        ' clicked digits and point.
        Keys(form, "aF")
        Assert.Equal("1234567890.AF", form.txtScreen.Text)
        ' Character 8 is Backspace and removes one character; character 27 is Esc and is expected
        ' to empty the screen.
        Keys(form, ChrW(8))
        Assert.Equal("1234567890.A", form.txtScreen.Text)
        Keys(form, ChrW(27))
        Assert.Equal("", form.txtScreen.Text)
        ' The second point in "1.2.3" is expected to be dropped, giving 1.23, and 1.23 + 1 = 2.23.
        Keys(form, "1.2.3+1=")
        Assert.Equal("1.23 + 1 = 2.23", form.txtScreen.Text.TrimEnd())
    End Sub

    <Fact>
    Sub Chain_TakesPrecedenceAndCarriesResultOn()
        Dim form = Start()
        ' Multiplication is expected to bind first: 2 + 3 x 4 = 2 + 12 = 14.
        Keys(form, "2+3x4=")
        Assert.Equal("2 + 3 x 4 = 14", form.txtScreen.Text.TrimEnd())
        ' With "#" and "*" typed in place of "+" and "x", the result is still expected to be 14.
        Keys(form, "2#3*4=")
        Assert.Equal(14, Shown(form))
        Keys(form, "2")
        ' XtoY raises 2 to 3, giving 8; pressing plus then carries 8 into the next sum, so 8 + 1 =
        ' 9.
        form.ButtonXtoY.PerformClick()
        Keys(form, "3")
        form.ButtonEquals.PerformClick()
        Assert.Equal(8, Shown(form))
        form.ButtonPlus.PerformClick()
        Keys(form, "1=")
        Assert.Equal(9, Shown(form))
    End Sub

    <Fact>
    Sub ClearAndDelete()
        Dim form = Start()
        Keys(form, "5+12")
        Assert.Equal("5 + 12", form.txtScreen.Text)
        ' Del removes one character, so "5 + 12" becomes "5 + 1".
        form.ButtonDel.PerformClick()
        Assert.Equal("5 + 1", form.txtScreen.Text)
        form.ButtonClear.PerformClick()
        Assert.Equal("", form.txtScreen.Text)
        Keys(form, "2=")
        Assert.Equal("2>" & vbCrLf, form.txtScreen.Text)
    End Sub

    <Fact>
    Sub Memory_StoreAddRecallClear()
        Dim form = Start()
        ' Storing 7 and then adding 3 makes the memory window show 10. After Memory Clear, recall
        ' is expected to give "0".
        Keys(form, "7")
        form.ButtonMemoryInsert.PerformClick()
        Assert.Equal("Mem", form.ToolStripStatusLabelMemory.Text)
        Assert.True(Global._lanvidor.My.MyProject.Forms.frmMemory.Visible)
        form.ButtonClear.PerformClick()
        Keys(form, "3")
        form.ButtonMemoryPlus.PerformClick()
        Assert.Equal("10", Global._lanvidor.My.MyProject.Forms.frmMemory.txtMemory.Text)
        form.ButtonClear.PerformClick()
        form.ButtonMemoryRecall.PerformClick()
        Assert.Equal("10", form.txtScreen.Text)
        form.ButtonMemoryClear.PerformClick()
        Assert.Equal("", form.ToolStripStatusLabelMemory.Text)
        Assert.False(Global._lanvidor.My.MyProject.Forms.frmMemory.Visible)
        form.ButtonClear.PerformClick()
        form.ButtonMemoryRecall.PerformClick()
        Assert.Equal("0", form.txtScreen.Text)
    End Sub

    <Fact>
    Sub DecimalPlaces_RoundUntilTurnedOff()
        Dim form = Start()
        ' 10 / 3 is 3.333…; picking 2 places rounds the shown result to 3.33 under the "<Rnd>"
        ' label.
        Keys(form, "10/3=")
        form.cmbDecimalPlaces.SelectedItem = "2"
        Assert.EndsWith(" <Rnd> 3.33" & vbCrLf, form.txtScreen.Text)
        ' Rounding stays on for later sums: 20 / 3 = 6.666… shows as 6.67. Choosing "-" turns it
        ' off, and 2 / 3 is checked to 10 places.
        Keys(form, "20/3=")
        Assert.Equal(6.67, Shown(form))
        form.cmbDecimalPlaces.SelectedItem = "-"
        Keys(form, "2/3=")
        Assert.Equal(2 / 3, Shown(form), 10)
    End Sub

    <Fact>
    Sub InverseAndPlusOrMinus()
        Dim form = Start()
        Keys(form, "4")
        Assert.Equal("4", form.txtScreen.Text)
        ' The inverse of 4 is 0.25; +/- makes it -0.25, and -0.25 + 1 = 0.75.
        form.ButtonInverse.PerformClick()
        Assert.EndsWith(" <Inv> 0.25" & vbCrLf, form.txtScreen.Text)
        form.ButtonPlusOrMinus.PerformClick()
        Assert.EndsWith(" <+/-> -0.25" & vbCrLf, form.txtScreen.Text)
        Keys(form, "+1=")
        Assert.Equal(0.75, Shown(form))
    End Sub

    <Fact>
    Sub Functions_InDegreesAndRadians()
        Dim form = Start()
        ' Types a number, applies a Functions item and checks the last number on the screen to 10
        ' decimal places.
        Dim apply = Sub(typed As String, item As ToolStripMenuItem, expected As Double)
                        Keys(form, typed)
                        item.PerformClick()
                        Assert.Equal(expected, Shown(form), 10)
                    End Sub
        apply("30", form.SinToolStripMenuItem, 0.5)
        apply("60", form.CosToolStripMenuItem, 0.5)
        apply("45", form.TanToolStripMenuItem, 1)
        apply("0.5", form.ASinToolStripMenuItem, 30)
        apply("0.5", form.ACosToolStripMenuItem, 60)
        apply("1", form.ATanToolStripMenuItem, 45)
        form.RadiansToolStripMenuItem.PerformClick()
        Assert.Equal("Rad", form.ToolStripStatusLabelDeg.Text)
        Assert.False(form.DegreesToolStripMenuItem.Checked)
        ' With nothing typed, Pi shows π, and Cos then works on the shown π; in radians it gives
        ' -1.
        apply("", form.PiToolStripMenuItem, Math.PI)
        apply("", form.CosToolStripMenuItem, -1)
        apply("1", form.ATanToolStripMenuItem, Math.PI / 4)
        form.DegreesToolStripMenuItem.PerformClick()
        Assert.Equal("Deg", form.ToolStripStatusLabelDeg.Text)
        apply("1", form.LogELnToolStripMenuItem, 0)
        apply("1000", form.Log10ToolStripMenuItem, 3)
        apply("16", form.SqRootToolStripMenuItem, 4)
    End Sub

    <Fact>
    Sub Hex_ConvertsBothWaysAndBeforeAnOperator()
        Dim form = Start()
        ' 255 is FF. The hex result is then expected to count as 255, so FF + 1 = 256.
        Keys(form, "255")
        form.DecToHexToolStripMenuItem.PerformClick()
        Assert.EndsWith(" <Hex> FF" & vbCrLf, form.txtScreen.Text)
        Keys(form, "+1=")
        Assert.Equal(256, Shown(form))
        Keys(form, "ff")
        form.HexToDecToolStripMenuItem.PerformClick()
        Assert.Equal(255, Shown(form))
        ' Typing A and then an operator is expected to convert it under "<HexD>" first: 10 + 1 =
        ' 11.
        Keys(form, "A+1=")
        Assert.Contains(" <HexD> 10", form.txtScreen.Text)
        Assert.Equal(11, Shown(form))
        ' Hex 1E5 is 1×256 + 14×16 + 5 = 485, and 485 + 1 = 486.
        Keys(form, "1E5+1=")
        Assert.Equal(486, Shown(form))
    End Sub

    <Fact>
    Sub Conversions_ConvertReverseRepeatAndRebuild()
        ' A copy in a fresh folder lets the test append to the parameter file without touching the
        ' shipped one.
        Dim dir = NewFolder(Shipped())
        Dim form = Start(dir)
        Dim inches = Conversion(form, "Inches"), miles = Conversion(form, "Miles")
        Keys(form, "10")
        ' 10 × 1.609344 = 16.09344. Clicking an item is expected to check it and uncheck the
        ' previous default.
        miles.PerformClick()
        Assert.EndsWith(" <Miles to km> 16.09344" & vbCrLf, form.txtScreen.Text)
        Assert.True(miles.Checked)
        Assert.False(inches.Checked)
        form.ReverseConversionToolStripMenuItem.PerformClick()
        Assert.Equal("RevC", form.ToolStripStatusLabelReverseConversion.Text)
        Assert.True(form.ReverseConversionToolStripMenuItem.Checked)
        Keys(form, "16.09344")
        ' In reverse mode ConvertCurrentBuffer divides, so 16.09344 / 1.609344 = 10, and it
        ' appends " (Inv)" to the name. ButtonConv is expected to reuse the checked conversion.
        form.ButtonConv.PerformClick()
        Assert.EndsWith(" <Miles to km (Inv)> 10" & vbCrLf, form.txtScreen.Text)
        form.ReverseConversionToolStripMenuItem.PerformClick()
        Assert.Equal("", form.ToolStripStatusLabelReverseConversion.Text)
        ' Rebuild clears createMultipliers, so the whole file is read again and the appended line
        ' becomes the last item.
        File.AppendAllText(Path.Combine(dir, "Multipliers.txt"), vbLf & "Yards to m <0.9144>")
        form.RebuildMenuToolStripMenuItem.PerformClick()
        Dim items = form.ConvertToolStripMenuItem.DropDownItems
        Assert.Equal("Yards to m <0.9144>", items(items.Count - 1).Text)
    End Sub

    <Fact>
    Sub Modes_TextModeEditsCalculatorModeRestores()
        Dim form = Start()
        ' Text mode runs DisableMathFunctions and swaps the keypad for the replace panel. A typed
        ' key is then expected to leave the screen unchanged.
        form.RadioEditor.PerformClick()
        Assert.False(form.txtScreen.ReadOnly)
        Assert.False(form.FunctionsToolStripMenuItem.Enabled)
        Assert.False(form.ConvertToolStripMenuItem.Enabled)
        Assert.True(form.PanelReplace.Visible)
        Assert.False(form.PanelKeypad.Visible)
        Assert.Equal("Text Mode", form.ToolStripStatusLabelMode.Text)
        Keys(form, "5")
        Assert.Equal("", form.txtScreen.Text)
        form.RadioCalculator.PerformClick()
        Assert.True(form.txtScreen.ReadOnly)
        Assert.True(form.FunctionsToolStripMenuItem.Enabled)
        Assert.True(form.ConvertToolStripMenuItem.Enabled)
        Assert.True(form.PanelKeypad.Visible)
        Assert.False(form.PanelReplace.Visible)
    End Sub

    <Fact>
    Sub Save_WritesScreenToLabelledFile()
        ' NewFolder is used only for a fresh directory here. A non-empty label makes Save
        ' overwrite that path instead of opening Save As.
        Dim target = Path.Combine(NewFolder(), "saved.txt")
        Dim form = Start()
        Keys(form, "1+2=")
        form.ToolStripStatusLabelFile.Text = target
        form.SaveToolStripButton.PerformClick()
        Assert.Equal(form.txtScreen.Text, File.ReadAllText(target))
    End Sub

    <Fact>
    Sub QuickReload_LoadsConfiguredFileAndClearWritesItBack()
        Dim dir = NewFolder(Shipped())
        Dim note = Path.Combine(dir, "note.txt")
        File.WriteAllText(note, "hello")
        Dim form = Start(dir)
        ' The menu was already built at Start, so only Rebuild rereads the file and picks up the
        ' "[TXTpath]" line. The prefix is stripped and the rest trimmed to the path.
        File.AppendAllText(Path.Combine(dir, "Multipliers.txt"), vbLf & "[TXTpath] " & note)
        form.RebuildMenuToolStripMenuItem.PerformClick()
        ' Reload calls createMultipliersMenu, which returns at once, and then ReloadFile, which
        ' sets the label, fills the screen and switches to text mode.
        form.ToolStripButtonReload.PerformClick()
        Assert.Equal("hello", form.txtScreen.Text)
        Assert.True(form.RadioEditor.Checked)
        Assert.Equal(note, form.ToolStripStatusLabelFile.Text)
        form.txtScreen.Text = "changed"
        ' The first Clear after a reload is expected to write the screen back to the file. The
        ' second is not, so the file still holds "changed".
        form.ToolStripButtonClear.PerformClick()
        Assert.Equal("", form.txtScreen.Text)
        Assert.Equal("changed", File.ReadAllText(note))
        form.txtScreen.Text = "again"
        form.ToolStripButtonClear.PerformClick()
        Assert.Equal("changed", File.ReadAllText(note))
    End Sub

    <Fact>
    Sub FindAndReplace_ReplaceUndoClear()
        Dim form = Start()
        form.RadioEditor.PerformClick()
        form.txtScreen.Text = "a-b-a"
        form.TextFind.Text = "a"
        form.TextReplace.Text = "c"
        ' Replace swaps every "a", matched ordinally. Undo restores the snapshot taken at that
        ' press.
        form.ButtonReplace.PerformClick()
        Assert.Equal("c-b-c", form.txtScreen.Text)
        form.ButtonUndoReplace.PerformClick()
        Assert.Equal("a-b-a", form.txtScreen.Text)
        form.ButtonClearReplace.PerformClick()
        Assert.Equal("", form.TextFind.Text & form.TextReplace.Text)
    End Sub

    <Fact>
    Sub OnTop_CheckBoxAndButtonKeepInStep()
        Dim form = Start()
        ' Setting the check box raises CheckOnTop_CheckedChanged, which sets TopMost and the
        ' toolbar button.
        form.CheckOnTop.Checked = True
        Assert.True(form.TopMost)
        Assert.True(form.ToolStripButtonOnTop.Checked)
        ' The button branches on its state before the click and sets both controls. Each click
        ' flips both.
        form.ToolStripButtonOnTop.PerformClick()
        Assert.False(form.TopMost)
        Assert.False(form.CheckOnTop.Checked)
        form.ToolStripButtonOnTop.PerformClick()
        Assert.True(form.TopMost)
        Assert.True(form.CheckOnTop.Checked)
    End Sub

    <Fact>
    Sub Calendar_ShowsAndHides()
        Dim form = Start()
        Assert.False(form.MonthCalendar1.Visible)
        form.ToolStripButtonCalendar.PerformClick()
        Assert.True(form.MonthCalendar1.Visible)
        Assert.True(form.ToolStripButtonCalendar.Checked)
        form.ToolStripButtonCalendar.PerformClick()
        Assert.False(form.MonthCalendar1.Visible)
    End Sub

    <Fact>
    Sub HideKeypad_EnlargesScreenAndBack()
        Dim form = Start()
        ' Hiding the pad sets the screen to form height minus 113. Showing it again needs a height
        ' above 221, so the default window must be taller than that.
        form.ToolStripButtonHidePad.PerformClick()
        Assert.False(form.PanelKeypad.Visible Or form.PanelMode.Visible Or form.PanelReplace.Visible)
        Assert.Equal(form.Height - 113, form.txtScreen.Height)
        form.ToolStripButtonHidePad.PerformClick()
        Assert.True(form.PanelKeypad.Visible And form.PanelMode.Visible)
        Assert.Equal(form.Height - 221, form.txtScreen.Height)
    End Sub

    <Fact>
    Sub HideWindow_ByButtonAndToolStrip()
        Dim form = Start()
        form.ButtonHide.PerformClick()
        Assert.False(form.Visible)
        form.Show()
        form.ToolStripButtonHideCalculator.PerformClick()
        Assert.False(form.Visible)
    End Sub

    <Fact>
    Sub Clipboard_CopyAndPasteTrimmed()
        Dim form = Start()
        Keys(form, "42")
        ' Once the screen is cleared it is empty, so copying skips SetText and the clipboard keeps
        ' "42".
        form.ToolStripButtonCopyToClipboard.PerformClick()
        Assert.Equal("42", Clipboard.GetText())
        form.ButtonClear.PerformClick()
        form.ToolStripButtonCopyToClipboard.PerformClick()
        Assert.Equal("42", Clipboard.GetText())
        Clipboard.SetText("  pasted  ")
        ' Paste trims the spaces, replaces the whole screen and switches to text mode.
        form.ToolStripButtonPasteClipboard.PerformClick()
        Assert.Equal("pasted", form.txtScreen.Text)
        Assert.True(form.RadioEditor.Checked)
    End Sub

    <Fact>
    Sub About_ShowsTitleAndVersionAndOkCloses()
        Dim form = Start()
        ' The About box is expected to show the assembly's name and version, and OK is expected to
        ' close it.
        form.AboutKCalculator3ToolStripMenuItem.PerformClick()
        Dim about = Application.OpenForms.OfType(Of AboutBox1)().Single()
        Dim assembly = GetType(frmKCalculator).Assembly
        Assert.Equal(assembly.GetName().Name, about.LabelTitle.Text)
        Assert.Equal("Version " & assembly.GetName().Version.ToString(), about.LabelVersion.Text)
        about.OKButton.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of AboutBox1)())
    End Sub

End Class
