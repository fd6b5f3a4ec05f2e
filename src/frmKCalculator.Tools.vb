' Scales the current input by a multiplier parsed from a Convert menu item, and builds that menu
' from a parameter text file. It also opens, saves and quickly reloads text files into the screen,
' does find and replace with one level of undo, and toggles topmost, the calendar, the tray
' window, the keypad and calculator versus text mode. The parameter file supplies both the menu
' entries and StoredFilePathTXT, which ReloadFile later reads. ToolStripStatusLabelFile holds the
' current file path: open, save-as and reload set it, and Save reads it. Mode changes go through
' the two radio buttons, whose handlers swap panels, screen colour and read-only state and enable
' or disable the Functions and Convert menus.
Imports System.IO
Partial Public Class frmKCalculator
    Inherits System.Windows.Forms.Form

    ' Conversion function
    ' Retrieves the multiplier value from the last number in the menu which has a < >
    ' eg If I select 100 from the options, it takes 100 as the multiplier

    Private Sub ConvertCurrentBuffer(ByVal ClickedItem As Object)
        ' The multiplier is the text between the first "<" and the first ">" of the item, the same
        ' form createMultipliersMenu gives each menu entry. Example: "Inch to mm <25.4>" gives the
        ' name "Inch to mm" and a multiplier of 25.4, so an input of 2 shows " <Inch to mm> 50.8".
        ' With bReverseConversion set it shows 2 / 25.4 under "Inch to mm (Inv)".
        Dim Multiplier As Double
        Dim conversionName As String
        Dim Multiplicand As Double
        Dim Product As Double
        ' An empty item means no conversion: a multiplier of 1 and the label "1", so the input is
        ' shown unchanged as " <1> value".
        If ClickedItem = "" Then 'this is the original 'default calc screen
            conversionName = "1"
            Multiplier = 1
        Else 'Calculate the current value on the screen
            conversionName = ClickedItem.Substring(0, ClickedItem.IndexOf("<"))
            conversionName = conversionName.Trim(" ")
            ' Entries built by createMultipliersMenu pass an IsNumeric check on this same
            ' bracketed text, so CType to Double can convert them.
            Multiplier = CType(ClickedItem.Substring(ClickedItem.IndexOf("<") + 1, (ClickedItem.IndexOf(">") - ClickedItem.IndexOf("<") - 1)), Double)
        End If
        Multiplicand = FetchInputData()
        ' Reverse mode divides instead of multiplying; a multiplier of 0 gives an infinite or NaN
        ' result, because Double division does not throw.
        If bReverseConversion Then
            Product = Multiplicand / Multiplier
            conversionName = conversionName & " (Inv)"
        Else
            Product = Multiplicand * Multiplier
        End If
        ' Rounds only when DecimalPlacesSet is on, to DecimalPlaces digits; for example 0.07874
        ' with 3 places becomes 0.079.
        If DecimalPlacesSet Then Product = Math.Round(Product, DecimalPlaces)

        ' The result replaces the pending input: txtBuffer is emptied and the product is kept in
        ' txtFunctionBuffer before it is written to the screen.
        txtBuffer = ""
        txtFunctionBuffer = Product
        addTextToScreen(" <" & conversionName & "> " & txtFunctionBuffer, True)
        ' Stores the raw item text in LastUsedConversion, the same field createMultipliersMenu
        ' seeds with the first menu entry.
        LastUsedConversion = ClickedItem

    End Sub

    ''' <summary>
    ''' Each change of the checkbox sets TopMost and puts the toolbar button's check state in step,
    ''' so both controls show the same setting.
    ''' </summary>
    Private Sub CheckOnTop_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckOnTop.CheckedChanged
        If CheckOnTop.Checked Then
            Me.TopMost = True
            ToolStripButtonOnTop.CheckState = CheckState.Checked
        Else
            Me.TopMost = False
            ToolStripButtonOnTop.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Toggles from the button's current Checked value. Setting CheckOnTop.CheckState raises
    ''' CheckOnTop_CheckedChanged when the state changes, and that handler sets the same TopMost and
    ''' button values again.
    ''' </summary>
    Private Sub ToolStripButtonOnTop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonOnTop.Click
        If ToolStripButtonOnTop.Checked = False Then
            Me.TopMost = True
            CheckOnTop.CheckState = CheckState.Checked
            ToolStripButtonOnTop.CheckState = CheckState.Checked
        Else
            Me.TopMost = False
            CheckOnTop.CheckState = CheckState.Unchecked
            ToolStripButtonOnTop.CheckState = CheckState.Unchecked
        End If
    End Sub

    Private Sub ButtonReplace_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonReplace.Click
        ' The screen text is saved before every replace attempt, so Undo restores the text as it
        ' was before the most recent click, even when that click replaced nothing.
        textBeforeReplace = txtScreen.Text
        findText = TextFind.Text
        replaceText = TextReplace.Text

        ' String.Replace throws on an empty search string, so an empty find box does nothing and
        ' leaves replaceTextOperation as it was.
        If findText.Length > 0 Then
            txtScreen.Text = textBeforeReplace.Replace(findText, replaceText)
            replaceTextOperation = True
        End If
    End Sub

    Private Sub ButtonClearReplace_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonClearReplace.Click
        TextFind.Clear()
        TextReplace.Clear()
    End Sub

    Private Sub ButtonUndoReplace_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonUndoReplace.Click
        ' Only one copy is kept, so pressing undo again gives the same text.
        txtScreen.Text = textBeforeReplace
    End Sub

    Private Sub ToolStripButtonCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonCalendar.Click
        ' Toggles the calendar and keeps the toolbar button's check matching its visibility.
        If MonthCalendar1.Visible Then
            MonthCalendar1.Visible = False
            ToolStripButtonCalendar.Checked = False
        Else
            MonthCalendar1.Visible = True
            ToolStripButtonCalendar.Checked = True
        End If
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        ' Double-clicking the tray icon toggles the window; when it is shown again, Focus and
        ' BringToFront put it in front of other windows.
        If Me.Visible Then
            Me.Hide()
        Else
            Me.Show()
            Me.Focus()
            Me.BringToFront()
        End If
    End Sub

    Private Sub createMultipliersMenu()
        ' Builds the menu once. Callers clear createMultipliers to force a rebuild, as
        ' RebuildMenuToolStripMenuItem_Click does.
        If createMultipliers Then Exit Sub
        ' Any failure below, such as a missing file or a bad line, jumps to the message, which
        ' first closes the file if it was opened. createMultipliers stays False, so the next call
        ' tries again.
        On Error GoTo problem
        ' The path is joined by plain concatenation, so any separator between the directory and
        ' the file name has to be part of multipliersTxt. The file is looked up in the process's
        ' current directory.
        Dim CurrentDirectory As String = My.Computer.FileSystem.CurrentDirectory
        Dim fileReader As System.IO.StreamReader
        fileReader = My.Computer.FileSystem.OpenTextFileReader(CurrentDirectory & multipliersTxt)
        Dim fileLine As String
        Dim itemText As String
        Dim mItem As ToolStripMenuItem

        ' Removes every entry after the first three, always at index 3, so the fixed top entries
        ' stay and entries from an earlier read are dropped. Example: with 8 entries the loop
        ' removes 5.
        Dim numItems As Integer = ConvertToolStripMenuItem.DropDownItems.Count
        For i As Integer = 3 To numItems - 1
            ConvertToolStripMenuItem.DropDownItems.RemoveAt(3)
        Next

        Dim bSet As Boolean = False

        ' START.  THIS PART CREATES THE CONVERT MENU.  ANYTHING WITH <> OR [] ARE PARAMETERS, ANYTHING ELSE ARE USER COMMENTS STRAIGHT THROUGH

        Do While fileReader.Peek <> -1
            fileLine = fileReader.ReadLine()
            If fileLine.Length > 0 Then
                ' A "[TXTpath]" line sets the quick-reload path that ReloadFile uses. If there are
                ' several such lines, the last one wins. If there are none, StoredFilePathTXT
                ' keeps its earlier value.
                If fileLine.StartsWith("[TXTpath]") Then
                    StoredFilePathTXT = fileLine.Replace("[TXTpath]", "").Trim
                Else
                    ' Only lines with both brackets and a numeric value between the first "<" and
                    ' the first ">" become entries; any other line is skipped as a comment. If ">"
                    ' comes before the first "<", the length is negative, Substring throws and the
                    ' error handler runs.
                    If fileLine.Contains("<") And fileLine.Contains(">") Then
                        'This is how to add multiples into the conversion calculator
                        If IsNumeric(fileLine.Substring(fileLine.IndexOf("<") + 1, (fileLine.IndexOf(">") - fileLine.IndexOf("<") - 1))) Then 'Check value between < and > is a numeric conversion, because otherwise it is user chosen text which is stored in the conversion file for ease of selection by the user
                            ' The entry text is cut after the first ">", so anything written after
                            ' it on the line does not appear in the menu.
                            itemText = fileLine.Substring(0, fileLine.IndexOf(">") + 1)
                            mItem = ConvertToolStripMenuItem.DropDownItems.Add(itemText)
                            ' Only the first numeric entry becomes the default conversion and gets
                            ' the check mark; bSet stops later entries from replacing it.
                            If Not bSet Then
                                LastUsedConversion = itemText 'sets the first item in the Convert menu at runtime
                                bSet = True
                                checkedConversionItem = mItem

                                checkedConversionItem.Checked = True 'check the first item in the Convert menu at runtime, as the default
                            End If
                        End If
                    End If
                End If
            End If
        Loop
        ' END.  THAT WAS THE PART THAT CREATES THE CONVERT MENU.

        fileReader.Close()

        createMultipliers = True

        Exit Sub
problem:
        If fileReader IsNot Nothing Then fileReader.Close()
        MessageBox.Show("Ooops...An error has occured whilst building the Convert menu from the input file " & CurrentDirectory & multipliersTxt, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub RebuildMenuToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RebuildMenuToolStripMenuItem.Click
        ' Clearing the flag bypasses the early exit, so the menu and the quick-reload path are
        ' read from the file again.
        createMultipliers = False
        createMultipliersMenu()
    End Sub

    Private Sub EditParameterFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EditParameterFileToolStripMenuItem.Click
        Dim CurrentDirectory As String = My.Computer.FileSystem.CurrentDirectory
        Try
            ' Process.Start opens the parameter file with the program the shell associates with
            ' its type; a missing file raises Win32Exception, which is shown as a message.
            System.Diagnostics.Process.Start(CurrentDirectory & multipliersTxt)
        Catch ex As System.ComponentModel.Win32Exception
            MessageBox.Show("Cannot find file " & CurrentDirectory & multipliersTxt, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub OpenToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenToolStripButton.Click
        Dim sr As StreamReader
        Dim source As String

        ' Cancelling the dialog leaves the screen and the file path unchanged.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'Instantiate the StreamReader.    
            sr = New StreamReader(OpenFileDialog1.FileName)
            'Read the stream into the TextBox control.    
            source = sr.ReadToEnd()
            'Clean up the StreamReader.    
            sr.Close()

            ' The status label also serves as the current file path, and SaveToolStripButton_Click
            ' writes back to it.
            ToolStripStatusLabelFile.Text = OpenFileDialog1.FileName.ToString

            txtScreen.Text = source
            ' Checking RadioEditor switches to text mode so the loaded text can be edited.
            RadioEditor.Checked = True
        End If
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveToolStripButton.Click
        ' With a path in the status label, the file is overwritten without a prompt; without one,
        ' Save falls back to Save As.
        If ToolStripStatusLabelFile.Text <> "" Then
            Dim fileWriter As StreamWriter
            fileWriter = New StreamWriter(ToolStripStatusLabelFile.Text)
            fileWriter.Write(txtScreen.Text)
            fileWriter.Close()
        Else
            SaveAsTextFile()
        End If
    End Sub

    Private Sub SaveAsToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveAsToolStripButton.Click
        SaveAsTextFile()
    End Sub

    Private Sub SaveAsTextFile()
        Dim fileWriter As StreamWriter

        SaveFileDialog1.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        ' Each Save As starts on the desktop with a .txt filter.
        SaveFileDialog1.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fileWriter = New StreamWriter(SaveFileDialog1.FileName)
            If Not fileWriter Is Nothing Then
                fileWriter.Write(txtScreen.Text)
                fileWriter.Close()
                ' Recording the chosen path makes later Save clicks write to the same file.
                ToolStripStatusLabelFile.Text = SaveFileDialog1.FileName.ToString
            End If
        End If

    End Sub


    Private Sub ToolStripButtonReload_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonReload.Click
        ' createMultipliersMenu runs first, so on first use StoredFilePathTXT is read from the
        ' parameter file. Once the menu is built the call returns at once and the path is not read
        ' again.
        createMultipliersMenu()
        ReloadFile()
    End Sub

    Private Sub ReloadFile()
        Dim sr As StreamReader
        Dim source As String

        ' Reload needs a path from a "[TXTpath]" line of the parameter file; an empty path or a
        ' missing file only shows a message.
        If StoredFilePathTXT <> "" Then
            If My.Computer.FileSystem.FileExists(StoredFilePathTXT) Then
                'Instantiate the StreamReader.    
                sr = New StreamReader(StoredFilePathTXT)
                'Read the stream into the TextBox control.    
                source = sr.ReadToEnd()
                'Clean up the StreamReader.    
                sr.Close()

                ToolStripStatusLabelFile.Text = StoredFilePathTXT
                txtScreen.Text = source

                ' Like Open, this switches to text mode, and the label now shows the reloaded
                ' path, so Save writes to that file.
                ReloadMyTXTfile = True
                RadioEditor.Checked = True
            Else
                MsgBox("The file that you have configured for quick reload does not exist.  Please check what you have configured in the parameter settings file.")
            End If
        Else
            MsgBox("You have not specified a file for quick reload.  Please configure your preferred file in the parameter settings file.")
        End If
    End Sub

    Private Sub ToolStripButtonHidePad_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonHidePad.Click
        ' With the pad hidden, the screen is the form height minus 113; with it shown, the form
        ' height minus 221. For example, a 400-pixel form gives 287 and 179.
        If Not keypadHidden Then
            HideControls()
            txtScreen.Height = Me.Height - 113
            keypadHidden = True
            ToolStripButtonHidePad.CheckState = CheckState.Checked
            ToolStripStatusLabelWarning.Visible = False
            ToolStripStatusLabelFile.Visible = True
        Else
            ' The pad is shown only when the form is taller than 221, which keeps the screen
            ' height above zero; otherwise a warning takes the file label's place in the status
            ' strip.
            If Me.Height > 221 Then
                ' Restores the panels of the current mode rather than always the keypad.
                If TextOn Then
                    ShowTextControls()
                Else
                    ShowCalcControls()
                End If
                txtScreen.Height = Me.Height - 221
                keypadHidden = False
                ToolStripButtonHidePad.CheckState = CheckState.Unchecked
                ToolStripStatusLabelWarning.Visible = False
                ToolStripStatusLabelFile.Visible = True
            Else
                ToolStripStatusLabelWarning.Text = "Please resize window before showing key pad"
                ToolStripStatusLabelFile.Visible = False
                ToolStripStatusLabelWarning.Visible = True
            End If
        End If
    End Sub

    Private Sub ToolStripButtonHideCalculator_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonHideCalculator.Click
        HideCalculator()
    End Sub

    Private Sub ToolStripButtonClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonClear.Click
        ClearCalculator(True)
    End Sub

    Private Sub ToolStripButtonPasteClipboard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonPasteClipboard.Click
        RadioEditor.Checked = True
        ' Switches to text mode first, then replaces the whole screen with the clipboard text,
        ' trimmed of surrounding white space.
        txtScreen.Text = My.Computer.Clipboard.GetText.Trim
    End Sub

    Private Sub ToolStripButtonCopyToClipboard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonCopyToClipboard.Click
        ' SetText throws on an empty string, so an empty screen leaves the clipboard as it is.
        If txtScreen.Text <> "" Then My.Computer.Clipboard.SetText(txtScreen.Text, TextDataFormat.Text)
    End Sub

    Private Sub ToolStripButtonWeb_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonWeb.Click
        GoToWeb(webUrl)
    End Sub

    Private Sub GoToWeb(ByVal url As String)
        Try
            ' Process.Start opens the URL with its default handler; a failure is shown with the
            ' exception's message rather than passed on.
            System.Diagnostics.Process.Start(url)
        Catch ex As System.ComponentModel.Win32Exception
            If ex.ErrorCode = -2147467259 Then
                MessageBox.Show(ex.Message, "Sorry!")
            Else
                MessageBox.Show(ex.Message, "Sorry!")
            End If
        End Try
    End Sub

    Private Sub RadioCalculator_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioCalculator.CheckedChanged
        ' The flag test makes the handler act only when calculator mode is not already on.
        ' Switching makes the screen read-only and light blue and enables the Functions and
        ' Convert menus.
        If Not CalcOn Then
            CalcOn = True
            TextOn = False
            txtScreen.ReadOnly = True
            txtScreen.BackColor = Color.LightBlue
            ToolStripStatusLabelMode.Text = "Calculator Mode"
            ToolStripStatusLabelDeg.Visible = True

            ShowCalcControls()
            ClearCalculator(False)
            If txtScreen.Text <> "" Then addTextToScreen("", True)

            EnableMathFunctions()
        End If
    End Sub

    Private Sub RadioEditor_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioEditor.CheckedChanged
        ' Switching to text mode makes the screen editable and hides ToolStripStatusLabelDeg. The
        ' text panels are shown only if the keypad is not hidden, so a hidden pad stays hidden.
        If Not TextOn Then
            CalcOn = False
            TextOn = True
            txtScreen.ReadOnly = False
            txtScreen.BackColor = Color.LightYellow
            ToolStripStatusLabelMode.Text = "Text Mode"
            ToolStripStatusLabelDeg.Visible = False
            If Not keypadHidden Then ShowTextControls()

            DisableMathFunctions()
        End If
    End Sub

    Private Sub DisableMathFunctions()
        ' The Functions and Convert menus are available only in calculator mode.
        FunctionsToolStripMenuItem.Enabled = False
        ConvertToolStripMenuItem.Enabled = False
    End Sub

    Private Sub EnableMathFunctions()
        FunctionsToolStripMenuItem.Enabled = True
        ConvertToolStripMenuItem.Enabled = True
    End Sub


    ''' <summary>
    ''' PanelKeypad and PanelReplace each belong to one mode; PanelMode is shown in both.
    ''' </summary>
    Private Sub ShowCalcControls()
        PanelKeypad.Show()
        PanelMode.Show()
        PanelReplace.Hide()
    End Sub

    Private Sub ShowTextControls()
        ' Text mode swaps the keypad for the replace panel.
        PanelKeypad.Hide()
        PanelMode.Show()
        PanelReplace.Show()
    End Sub

    Private Sub HideControls()
        ' Used when the keypad is hidden: all three panels go, and the screen takes the space.
        PanelKeypad.Hide()
        PanelMode.Hide()
        PanelReplace.Hide()
    End Sub


    Private Sub txtScreen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txtScreen.Click
        ' Any click on the screen switches to text mode.
        RadioEditor.Checked = True
    End Sub


    Private Sub OpenHelpFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenHelpFileToolStripMenuItem.Click
        ' Uses the same launch and error reporting as the web button.
        GoToWeb(webUrlHelp)
    End Sub


    Private Sub AboutKCalculator3ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AboutKCalculator3ToolStripMenuItem.Click
        ' Show is modeless, so the calculator stays usable while the About box is open.
        AboutBox1.Show()
    End Sub

    Private Sub LaunchToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LaunchToolStripMenuItem.Click
        GoToWeb(webUrl)
    End Sub
End Class
